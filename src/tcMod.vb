Imports mshtml
Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' Holds state shared across the program: settings kept in settings.tco beside the executable, the
''' toolbar button and command alias tables, an error log, and the HTTP download classes.
''' </summary>
Module tcMod
    ''' <summary>
    ''' These values are stored as Integer in the LinkType columns of both tables, and every
    ''' built-in toolbar button uses browser.
    ''' </summary>
    Public Enum LinkType
        web = 0
        browser = 1
        system = 2
    End Enum
    Public Enum SearchEngine
        Name = 0
        URL = 1
        Home = 2
        Icon = 3
    End Enum
    ''' <summary>
    ''' Each value is a column ordinal in ToolbarButtonTbl, so this order must match the order in
    ''' which SetDefaults adds the columns; for example Icon = 2 selects the third column, "Icon".
    ''' </summary>
    Public Enum ButtonFields
        Text = 0
        Description = 1
        Icon = 2
        TooltipText = 3
        LinkType = 4
        Link = 5
        Show = 6
    End Enum
    ''' <summary>
    ''' Column ordinals for CommandAliasTbl, matching the column order SetDefaults creates;
    ''' reordering either side makes the row builders write into the wrong columns.
    ''' </summary>
    Public Enum AliasFields
        CommandBase = 0
        LinkType = 1
        Link = 2
        LinkFromCmdArgument = 3
        Description = 4
    End Enum
    ''' <summary>
    ''' Per-view browser state with its starting values: back and forward allowed, progress done at
    ''' 0 of 100, and lock icon 0.
    ''' </summary>
    Public Class BrowserTag
        Public CurrentURL As String = ""
        Public CanBack As Boolean = True
        Public CanForward As Boolean = True
        Public ProgressDone As Boolean = True
        Public ProgressMax As Integer = 100
        Public ProgressValue As Integer = 0
        Public SecureLockIcon As Integer = 0
    End Class

    ''' <summary>
    ''' These forms are created when the module is first used and are shared by every caller.
    ''' </summary>
    Public frmOptions As New frmOptions(""), frmAbout As New frmAbout, frmSystemTools As New frmSystemTools
    Public DefaultEngine, Homepage, SearchPage As String
    ''' <summary>
    ''' SetDefaults and LoadOptions replace both tables rather than clearing them, so code still
    ''' holding an old reference keeps the old table.
    ''' </summary>
    Public ToolbarButtonTbl As New DataTable, CommandAliasTbl As New DataTable
    ''' <summary>
    ''' SetDefaults does not reset this list; only LoadOptions replaces it.
    ''' </summary>
    Public PopupAllowedSites As New ArrayList
    Public PopupBlockerDefault As Boolean
    Public SidebarWidth As Integer
    Public AddressBarHT As Boolean
    Public HandlePopupsInNewTabs As Boolean
    Public OpenRSSLinkInNewTab As Boolean
    Public PromptRSSAddFeed As Boolean
    Public ShowTabbedUIforSingleTab As Boolean
    Public EnableWebsiteIcons As Boolean

    ''' <summary>
    ''' Each ...Url constant ends with an open query parameter such as "q=", and each ...Home
    ''' constant is that site's start page.
    ''' </summary>
    Public Const searchGoogleUrl As String = "http://www.google.com/search?q="
    Public Const searchGoogleHome As String = "http://www.google.com"
    Public Const searchGoogleImageUrl As String = "http://images.google.com/images?q="
    Public Const searchGoogleImageHome As String = "http://image.google.com"
    Public Const searchMSNUrl As String = "http://search.msn.com/results.aspx?q="
    Public Const searchMSNHome As String = "http://search.msn.com"
    Public Const searchYahooUrl As String = "http://search.yahoo.com/search?p="
    Public Const searchYahooHome As String = "http://search.yahoo.com"
    Public Const searchWikipediaUrl As String = "http://en.wikipedia.org/wiki/Special:Search?search="
    Public Const searchWikipediaHome As String = "http://en.wikipedia.org/wiki/Main_Page"
    Public Const searchDictionaryComUrl As String = "http://dictionary.reference.com/search?q="
    Public Const searchDictionaryComHome As String = "http://dictionary.reference.com/"
    Public Const searchThesaurusComUrl As String = "http://thesaurus.reference.com/search?q="
    Public Const searchThesaurusComHome As String = "http://thesaurus.reference.com/search?q="

    ''' <summary>
    ''' Read once, when the module is initialized.
    ''' </summary>
    Public Version As String = Application.ProductVersion


    ''' <summary>
    ''' One shared manager for all downloads; WithEvents lets module code handle its events with
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents DownloadManager As New TCDownloadManager


    Public BrowserWindowCount As Integer
    Public SidebarCurrentWidth As Integer


    Public TabbedUIEnabled As Boolean


    ''' <summary>
    ''' Falls back to SetDefaults when the file is missing, empty, unreadable, too short, or holds a
    ''' value of the wrong type at any read index.
    ''' </summary>
    Public Sub LoadOptions()
        If IO.File.Exists(Application.StartupPath & "\settings.tco") Then
            Dim filSettings As New System.IO.FileStream(Application.StartupPath & "\settings.tco", IO.FileMode.Open)
            If filSettings.Length > 0 Then
                Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                ' A file that cannot be read back leaves the array empty, so the defaults are used.
                Dim SettingsArray() As Object = {}
                Try
                    SettingsArray = CType(formatter.Deserialize(filSettings), Object())
                Catch ex As Exception
                End Try
                ' Indexes 0 through 13 are read, so at least 14 entries are needed; SaveOptions
                ' writes 15 slots (0 to 14), so a file it wrote passes this test.
                If SettingsArray.Length > 13 Then
                    ' Values are cast in index order, so a bad value at index 10 leaves indexes 0
                    ' to 9 assigned until SetDefaults overwrites them; PopupAllowedSites is the
                    ' exception and keeps its loaded value.
                    Try
                        DefaultEngine = CType(SettingsArray(0), String)
                        Homepage = CType(SettingsArray(1), String)
                        SearchPage = CType(SettingsArray(2), String)
                        SidebarWidth = CType(SettingsArray(3), Integer)
                        PopupBlockerDefault = CType(SettingsArray(4), Boolean)
                        ' The saved tables carry their own columns, so their column order must
                        ' still match ButtonFields and AliasFields.
                        ToolbarButtonTbl = CType(SettingsArray(5), DataTable)
                        CommandAliasTbl = CType(SettingsArray(6), DataTable)
                        AddressBarHT = CType(SettingsArray(7), Boolean)
                        HandlePopupsInNewTabs = CType(SettingsArray(8), Boolean)
                        PopupAllowedSites = CType(SettingsArray(9), ArrayList)

                        OpenRSSLinkInNewTab = CType(SettingsArray(10), Boolean)
                        PromptRSSAddFeed = CType(SettingsArray(11), Boolean)
                        ShowTabbedUIforSingleTab = CType(SettingsArray(12), Boolean)
                        EnableWebsiteIcons = CType(SettingsArray(13), Boolean)
                    Catch ex As Exception
                        SetDefaults()
                    End Try
                Else
                    SetDefaults()
                End If

            Else
                SetDefaults()
            End If
            ' Reached on every path that opened the file, including the ones that apply defaults.
            filSettings.Close()
        Else
            SetDefaults()
        End If
    End Sub
    ''' <summary>
    ''' Resets every setting except PopupAllowedSites and rebuilds both tables with fresh schemas
    ''' and rows.
    ''' </summary>
    Public Sub SetDefaults()

        DefaultEngine = "IE"
        Homepage = ""
        SearchPage = "google"
        SidebarWidth = 190

        PopupBlockerDefault = False
        AddressBarHT = False
        HandlePopupsInNewTabs = True
        OpenRSSLinkInNewTab = True
        PromptRSSAddFeed = False
        ShowTabbedUIforSingleTab = False
        EnableWebsiteIcons = True

        ' The table and its columns must exist before the button builders below run, because each
        ' builder calls ToolbarButtonTbl.NewRow.
        ToolbarButtonTbl = New DataTable
        ToolbarButtonTbl.TableName = "TorbeTor Toolbar Buttons Table"
        ToolbarButtonTbl.Columns.Add("Text", GetType(String))
        ToolbarButtonTbl.Columns.Add("Description", GetType(String))
        ' The column is typed Object, but the built-in buttons store an integer here.
        ToolbarButtonTbl.Columns.Add("Icon", GetType(Object))
        ToolbarButtonTbl.Columns.Add("TooltipText", GetType(String))
        ToolbarButtonTbl.Columns.Add("LinkType", GetType(Integer))
        ToolbarButtonTbl.Columns.Add("Link", GetType(String))
        ToolbarButtonTbl.Columns.Add("Show", GetType(Boolean))

        ' Adds nine built-in buttons in toolbar order; the first six are shown, and HTML Editor,
        ' Settings and Tools start hidden.
        With ToolbarButtonTbl.Rows
            .Add(tcMod.SearchBtn(True))
            .Add(tcMod.FavoritesBtn(True))
            .Add(tcMod.HistoryBtn(True))
            .Add(tcMod.MediaPlayerBtn(True))
            .Add(tcMod.NewsBtn(True))
            .Add(tcMod.IMBtn(True))
            .Add(tcMod.HTMLEditorBtn(False))
            .Add(SettingsBtn(False))
            .Add(ToolsBtn(False))

        End With

        ' The alias table starts with no rows; only its schema is set here.
        CommandAliasTbl = New DataTable
        CommandAliasTbl.TableName = "TorbeTor Command Alias Table"
        CommandAliasTbl.Columns.Add("CommandBase", GetType(String))
        CommandAliasTbl.Columns.Add("LinkType", GetType(Integer))
        CommandAliasTbl.Columns.Add("Link", GetType(String))
        CommandAliasTbl.Columns.Add("LinkFromCmdArgument", GetType(Boolean))
        CommandAliasTbl.Columns.Add("Description", GetType(String))

    End Sub
    ''' <summary>
    ''' Builds a detached row from ToolbarButtonTbl's current schema, which joins the table only
    ''' when a caller adds it, as SetDefaults does; the other built-in builders follow the same
    ''' pattern and differ only in their constants.
    ''' </summary>
    Public Function SearchBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "Search"
            .Item(ButtonFields.Description) = "Search"
            .Item(ButtonFields.Icon) = 45
            .Item(ButtonFields.TooltipText) = "Search"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "Search"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function FavoritesBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "Favorites"
            .Item(ButtonFields.Description) = "Favorites"
            .Item(ButtonFields.Icon) = 37
            .Item(ButtonFields.TooltipText) = "Favorites folder"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "Favs"
            .Item(ButtonFields.Show) = Show

            Return btn
        End With
    End Function
    Public Function HistoryBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "History"
            .Item(ButtonFields.Description) = "History"
            .Item(ButtonFields.Icon) = 44
            .Item(ButtonFields.TooltipText) = "View history folder"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "History"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function MediaPlayerBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "Media"
            .Item(ButtonFields.Description) = "Media Player"
            .Item(ButtonFields.Icon) = 49
            .Item(ButtonFields.TooltipText) = "Media Player"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "Media"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function NewsBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "News"
            .Item(ButtonFields.Description) = "News (RSS Feed)"
            .Item(ButtonFields.Icon) = 69
            .Item(ButtonFields.TooltipText) = "News (RSS Feed)"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "News"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function IMBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "IM"
            .Item(ButtonFields.Description) = "Instant Messaging"
            .Item(ButtonFields.Icon) = 35
            .Item(ButtonFields.TooltipText) = "Instant Messaging"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "IM"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function SettingsBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "Settings"
            .Item(ButtonFields.Description) = "Settings"
            .Item(ButtonFields.Icon) = 62
            .Item(ButtonFields.TooltipText) = "View Browser Options"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "Settings"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function ToolsBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "Tools"
            .Item(ButtonFields.Description) = "System Tools"
            .Item(ButtonFields.Icon) = 71
            .Item(ButtonFields.TooltipText) = "Open System Tools"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "Tools"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    Public Function HTMLEditorBtn(ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            .Item(ButtonFields.Text) = "HTML Editor"
            .Item(ButtonFields.Description) = "HTML Editor"
            .Item(ButtonFields.Icon) = 68
            .Item(ButtonFields.TooltipText) = "Open HTML Editor"
            .Item(ButtonFields.LinkType) = LinkType.browser
            .Item(ButtonFields.Link) = "HTMLEditor"
            .Item(ButtonFields.Show) = Show
            Return btn
        End With
    End Function
    ''' <summary>
    ''' Uses the same layout as the built-in builders but with caller-supplied values; if any
    ''' assignment throws, the Catch swallows it and the function ends without a Return, so it
    ''' yields Nothing.
    ''' </summary>
    Public Function CustomBtn(ByVal Title As String, ByVal Description As String, ByVal Icon As Integer, ByVal TooltipText As String, ByVal LinkType As LinkType, ByVal Link As String, ByVal Show As Boolean) As DataRow
        Dim btn As DataRow = ToolbarButtonTbl.NewRow
        With btn
            Try
                .Item(ButtonFields.Text) = Title
                .Item(ButtonFields.Description) = Description
                .Item(ButtonFields.Icon) = Icon
                .Item(ButtonFields.TooltipText) = TooltipText
                .Item(ButtonFields.LinkType) = LinkType
                .Item(ButtonFields.Link) = Link
                .Item(ButtonFields.Show) = Show
                Return btn
            Catch ex As Exception
            End Try

        End With
    End Function
    ''' <summary>
    ''' Builds a detached CommandAliasTbl row in which Link and Description default to empty
    ''' strings; as in CustomBtn, an exception inside yields Nothing.
    ''' </summary>
    Public Function CommandAlias(ByVal CommandBase As String, ByVal LinkType As LinkType, ByVal LinkFromCmdArgument As Boolean, Optional ByVal Link As String = "", Optional ByVal Description As String = "") As DataRow
        Dim aliasRow As DataRow = CommandAliasTbl.NewRow
        With aliasRow
            Try
                .Item(AliasFields.CommandBase) = CommandBase
                .Item(AliasFields.LinkType) = LinkType
                .Item(AliasFields.Link) = Link
                .Item(AliasFields.LinkFromCmdArgument) = LinkFromCmdArgument
                .Item(AliasFields.Description) = Description

                Return aliasRow
            Catch ex As Exception
            End Try

        End With
    End Function

    ''' <summary>
    ''' Must write the same index layout that LoadOptions reads; a new setting goes at the next free
    ''' index, and LoadOptions needs a matching change to its length test and its casts.
    ''' </summary>
    Public Sub SaveOptions()
        ' Declares indexes 0 to 14, which is 15 slots; index 14 stays Nothing.
        Dim SettingsArray(14) As Object
        SettingsArray(0) = DefaultEngine
        SettingsArray(1) = Homepage
        SettingsArray(2) = SearchPage
        SettingsArray(3) = SidebarWidth
        SettingsArray(4) = PopupBlockerDefault
        SettingsArray(5) = ToolbarButtonTbl
        SettingsArray(6) = CommandAliasTbl
        SettingsArray(7) = AddressBarHT
        SettingsArray(8) = HandlePopupsInNewTabs
        SettingsArray(9) = PopupAllowedSites
        SettingsArray(10) = OpenRSSLinkInNewTab
        SettingsArray(11) = PromptRSSAddFeed
        SettingsArray(12) = ShowTabbedUIforSingleTab
        SettingsArray(13) = EnableWebsiteIcons

        ' FileMode.Create truncates any existing settings file before the new array is written.
        Dim filSettings As New System.IO.FileStream(Application.StartupPath & "\settings.tco", IO.FileMode.Create)
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        ' BinaryFormatter writes the tables and the list together with their contents, so every
        ' value placed in them must be serializable.
        formatter.Serialize(filSettings, SettingsArray)
        filSettings.Close()
    End Sub

    ''' <summary>
    ''' The relative path resolves against the current working directory, which can differ from the
    ''' folder of settings.tco; each entry is a timestamp line, a blank line, the text and a dashed
    ''' separator.
    ''' </summary>
    Public Sub ErrorLogAdd(ByVal ErrorText As String)
        Dim sw As System.IO.StreamWriter = System.IO.File.AppendText("log.txt")
        sw.Write(System.DateTime.Now.ToLongDateString + " at " + System.DateTime.Now.ToLongTimeString + vbNewLine + vbNewLine + ErrorText + vbNewLine + "------------------------------------------" + vbNewLine)
        sw.Flush()
        sw.Close()
    End Sub
    ''' <summary>
    ''' Returns the whole log, an empty string when no log exists, or a fixed message when reading
    ''' fails.
    ''' </summary>
    Public Function GetErrorLog() As String
        If IO.File.Exists("log.txt") Then
            Try
                Dim sr As System.IO.StreamReader = System.IO.File.OpenText("log.txt")
                Dim log As String = sr.ReadToEnd
                sr.Close()
                Return log
            Catch ex As Exception
                Return "Error accessing error log."
            End Try
        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Downloads one URL to a file on a new thread or the caller's, chaining asynchronous reads
    ''' through GotData and reporting each chunk through DownloadStatus; the same instance can be
    ''' paused and started again to append to the partial file.
    ''' </summary>
    Public Class TCDownloader
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Raised on the I/O callback thread unless SynchronizingObject is set, in which case it is
        ''' raised on that object's thread.
        ''' </summary>
        Public Event DownloadStatus(ByVal sender As Object, ByVal PercentComplete As Integer, ByVal BytesTransferred As Integer, ByVal TotalBytes As Integer)

        Private Delegate Sub DownloadStatusDelegate(ByVal PercentComplete As Integer, ByVal BytesTransferred As Integer, ByVal TotalBytes As Integer)

        ''' <summary>
        ''' _Download waits on this until GotData signals completion, pause or failure;
        ''' AutoResetEvent resets itself after it releases the wait.
        ''' </summary>
        Private ev As New AutoResetEvent(False)

        Public url As String
        Public fileName As String
        Private append As Boolean
        ''' <summary>
        ''' GotData reads this between reads, and _Download clears it at the start of each run.
        ''' </summary>
        Public paused As Boolean
        ''' <summary>
        ''' Replaced on each asynchronous Download call, and Nothing until the first one.
        ''' </summary>
        Public thread As Thread


#Region " Component Designer generated code "

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyClass.New()

            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)
        End Sub

        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()

        End Sub

        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Component Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Component Designer
        'It can be modified using the Component Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
        End Sub

#End Region


        Protected Overridable Overloads Sub OnDownloadStatus(ByVal PercentComplete As Integer, ByVal BytesTransferred As Integer, ByVal TotalBytes As Integer)
            RaiseEvent DownloadStatus(Me, PercentComplete, BytesTransferred, TotalBytes)
        End Sub

        Private _synchronizingObject As System.ComponentModel.ISynchronizeInvoke
        ''' <summary>
        ''' In design mode the getter falls back to the designer's root component; at run time the
        ''' value can be set once or reassigned to the same object, and any other change throws.
        ''' </summary>
        Public Property SynchronizingObject() As System.ComponentModel.ISynchronizeInvoke

            Get
                If (_synchronizingObject Is Nothing) And DesignMode Then
                    Dim designer As System.ComponentModel.Design.IDesignerHost = CType(GetService(GetType(System.ComponentModel.Design.IDesignerHost)), System.ComponentModel.Design.IDesignerHost)

                    If Not (designer Is Nothing) Then
                        _synchronizingObject = designer.RootComponent
                    End If
                End If

                Return _synchronizingObject

            End Get
            Set(ByVal Value As System.ComponentModel.ISynchronizeInvoke)
                If Not DesignMode Then
                    If Not (_synchronizingObject Is Nothing) And Not (_synchronizingObject Is Value) Then
                        Throw New Exception("Property can not be set at run-time.")
                    End If

                    _synchronizingObject = Value
                End If

            End Set
        End Property

        ''' <summary>
        ''' Only sets the flag; GotData acts on it after its current read finishes and closes the
        ''' streams, so the partial file is kept.
        ''' </summary>
        Public Sub Pause()
            paused = True
        End Sub
        ''' <summary>
        ''' Stores the arguments so that _Download and a later resume can read them; with
        ''' Asynchronous False the call blocks until the download ends, pauses or fails.
        ''' </summary>
        Public Sub Download(ByVal url As String, ByVal FileName As String, ByVal Append As Boolean, Optional ByVal Asynchronous As Boolean = True)
            Me.url = url
            Me.fileName = FileName
            Me.append = Append
            If Asynchronous Then
                thread = New Thread(AddressOf Me._Download)
                thread.Start()
            Else
                Me._Download()
            End If
        End Sub

        ''' <summary>
        ''' Opens the response and the output file, starts the first read, then blocks until GotData
        ''' ends the chain; any failure, including one passed back through state.Failure, goes to
        ''' the error log.
        ''' </summary>
        Private Sub _Download()
            Me.paused = False
            Dim existing As Integer
            Try
                Dim state As New HTTPDownloadState
                ' Implicit conversion: a URL whose scheme does not produce an HttpWebRequest fails
                ' the cast, and the failure is logged.
                Dim req As HttpWebRequest = WebRequest.Create(Me.url)
                req.Method = "GET"
                ' This first request is sent even in append mode; if the file already has bytes,
                ' it is closed and replaced by a ranged request below.
                state.Response = req.GetResponse()

                If Me.append Then
                    ' File.Exists seems unreliable here.  If file is not found,
                    ' the next line leaves an empty file where there was none before.
                    If System.IO.File.Exists(Me.fileName) Then
                        Dim fi As System.IO.FileInfo = New System.IO.FileInfo(Me.fileName)
                        ' CType to Int32 throws for a file of 2,147,483,648 bytes or more, and
                        ' that exception lands in the Catch and the error log.
                        existing = CType(fi.Length, Int32)
                        If existing > 0 Then
                            state.Response.Close()
                            req = WebRequest.Create(Me.url)
                            req.Method = "GET"
                            ' AddRange(existing) asks the server for the bytes from that offset to
                            ' the end; for example, with 4000 bytes on disk the response starts at
                            ' byte 4000 and the file is opened for append.
                            req.AddRange(existing)
                            state.Response = req.GetResponse()
                            state.OutputStream = New FileStream(Me.fileName, FileMode.Append)
                            ' Counting starts at the bytes already on disk, so progress covers the
                            ' whole file.
                            state.BytesRead = existing
                        Else
                            state.OutputStream = New FileStream(Me.fileName, FileMode.Create)
                        End If
                    Else
                        state.OutputStream = New FileStream(Me.fileName, FileMode.Create)
                    End If
                Else
                    state.OutputStream = New FileStream(Me.fileName, FileMode.Create)
                End If

                ' For example, 4000 bytes on disk and a ranged ContentLength of 6000 give
                ' TotalBytes 10000; with an unknown length (-1) and no file, TotalBytes is -1
                ' until GotData replaces it at the end.
                state.TotalBytes = existing + CType(state.Response.ContentLength, Integer)
                state.InputStream = state.Response.GetResponseStream()

                ' BeginRead starts another thread for GotData, and main thread continues.
                state.InputStream.BeginRead(state.Data, 0, state.Data.Length, AddressOf GotData, state)

                ' But this thread waits at WaitOne until the event handler is done,
                ' so it can still throw any exceptions.
                Me.ev.WaitOne()
                If Not state.Failure Is Nothing Then Throw state.Failure
            Catch e As Exception
                ' Nothing waits for this thread, so an error ends the download in the error log.
                ErrorLogAdd(e.ToString)
            End Try
        End Sub


        ''' <summary>
        ''' Callback for each completed read: it writes the chunk, then either stops for a pause, or
        ''' reports progress and starts the next read, or closes everything at the end; whenever it
        ''' stops the chain it sets ev.
        ''' </summary>
        Private Sub GotData(ByVal ar As IAsyncResult)
            Dim state As HTTPDownloadState = ar.AsyncState
            Try
                ' EndRead returns 0 only at the end of the response stream.
                Dim nBytes As Integer = state.InputStream.EndRead(ar)
                If nBytes > 0 Then
                    state.OutputStream.Write(state.Data, 0, nBytes)
                    state.BytesRead += nBytes
                End If
                ' A pause closes the output and the response without a final status event, so the
                ' partial bytes stay on disk for ResumeDownload.
                If Me.paused Then
                    state.OutputStream.Close()
                    If Not state.DontCloseInputStream AndAlso Not state.InputStream Is Nothing Then
                        state.InputStream.Close()
                    End If
                    If Not state.Response Is Nothing Then
                        state.Response.Close()
                    End If
                    ' Cleared here so that the next Download call on this instance starts
                    ' unpaused.
                    Me.paused = False
                    Me.ev.Set()
                    Exit Sub
                End If
                ' A length of -1 is unknown: then only the end of the stream ends the download, and
                ' what was read is the total.
                If state.Response.ContentLength <> -1 AndAlso state.BytesRead >= state.TotalBytes Then
                    ' Set nBytes = 0 to force flow to fall below
                    ' and do the same as if the last read returned 0 bytes.
                    nBytes = 0
                End If
                ' For example, an unknown-length download that ends after 5000 bytes sets
                ' TotalBytes to 5000, so the final status reports 100 percent.
                If nBytes = 0 AndAlso state.Response.ContentLength = -1 Then state.TotalBytes = state.BytesRead
                ' Without a synchronizing object the event runs on this I/O callback thread; with
                ' one, Invoke runs it on that object's thread and blocks this thread until the
                ' handlers return.
                If Me.SynchronizingObject Is Nothing Then
                    OnDownloadStatus(state.PercentComplete, state.BytesRead, state.TotalBytes)
                Else
                    Dim d As DownloadStatusDelegate = New DownloadStatusDelegate(AddressOf OnDownloadStatus)
                    ' The argument order must match the parameters of DownloadStatusDelegate.
                    Dim args As Object() = New Object(2) {state.PercentComplete, state.BytesRead, state.TotalBytes}
                    Me.SynchronizingObject.Invoke(d, args)
                End If
                ' Each read queues the next, so only one read is pending at a time and chunks are
                ' written in order.
                If nBytes > 0 Then
                    state.InputStream.BeginRead(state.Data, 0, state.Data.Length, AddressOf GotData, state)
                Else
                    state.OutputStream.Close()
                    If Not state.DontCloseInputStream AndAlso Not state.InputStream Is Nothing Then
                        state.InputStream.Close()
                    End If
                    If Not state.Response Is Nothing Then
                        state.Response.Close()
                    End If
                    ev.Set()
                End If
            Catch ex As Exception
                ' The download thread wakes and throws it; the file is closed for a later resume.
                state.Failure = ex
                state.OutputStream.Close()
                state.Response.Close()
                ev.Set()
            End Try
        End Sub


    End Class

    ''' <summary>
    ''' Per-run state handed from _Download to GotData through the IAsyncResult: the buffer, both
    ''' streams, the response and the byte counts.
    ''' </summary>
    Public Class HTTPDownloadState

        ''' <summary>
        ''' Setting this reallocates the buffer only while it is empty; the Data getter allocates
        ''' first, so a size set before the first Data access takes effect and a later one does not.
        ''' </summary>
        Public Property BufferSize() As Integer
            Get
                Return _bufferSize
            End Get
            Set(ByVal Value As Integer)
                _bufferSize = Value
                If Me.Data.Length = 0 Then
                    ReDim Preserve _data(_bufferSize - 1)
                End If
            End Set
        End Property
        ''' <summary>
        ''' &amp;H7FFF is 32767, the default read size in bytes.
        ''' </summary>
        Private _bufferSize As Integer = &H7FFF

        Public Property Data() As Byte()
            Get
                ' Allocated lazily with indexes 0 to _bufferSize - 1, so the length equals
                ' BufferSize.
                If _data Is Nothing Then
                    ReDim Preserve _data(_bufferSize - 1)
                End If
                Return _data
            End Get
            Set(ByVal Value As Byte())
                _data = Value
            End Set
        End Property
        Private _data As Byte()

        Public Property OutputStream() As FileStream
            Get
                Return _outputstream
            End Get
            Set(ByVal Value As FileStream)
                _outputstream = Value
            End Set
        End Property
        Private _outputstream As FileStream

        Public Property InputStream() As System.IO.Stream
            Get
                Return _inputstream
            End Get
            Set(ByVal Value As System.IO.Stream)
                _inputstream = Value
            End Set
        End Property
        Private _inputstream As System.IO.Stream

        Public Property Response() As HttpWebResponse
            Get
                Return _response
            End Get
            Set(ByVal Value As HttpWebResponse)
                _response = Value
            End Set
        End Property
        Private _response As HttpWebResponse

        ''' <summary>
        ''' False by default; when set, the input stream is left open at the end or on a pause,
        ''' while the output and the response are still closed.
        ''' </summary>
        Public Property DontCloseInputStream() As Boolean
            Get
                Return _dontCloseInputStream
            End Get
            Set(ByVal Value As Boolean)
                _dontCloseInputStream = Value
            End Set
        End Property
        Private _dontCloseInputStream As Boolean

        ''' <summary>
        ''' Includes the bytes already on disk when resuming, so both this and TotalBytes count the
        ''' whole file.
        ''' </summary>
        Public Property BytesRead() As Integer
            Get
                Return _bytesRead
            End Get
            Set(ByVal Value As Integer)
                _bytesRead = Value
            End Set
        End Property
        Private _bytesRead As Integer

        Public Property TotalBytes() As Integer
            Get
                Return _totalBytes
            End Get
            Set(ByVal Value As Integer)
                _totalBytes = Value
            End Set
        End Property
        Private _totalBytes As Integer

        ''' <summary>An error in the read callback, for the download thread to throw.</summary>
        Public Failure As Exception

        ''' <summary>
        ''' Returns the whole-number percent of TotalBytes, or 0 while TotalBytes is zero or
        ''' negative; an empty unknown-length body therefore ends at 0.
        ''' </summary>
        Public Function PercentComplete() As Integer
            If Me.TotalBytes > 0 Then
                ' The Long product avoids Integer overflow: 30,000,000 bytes times 100 is
                ' 3,000,000,000, above the Integer maximum of 2,147,483,647; with 30,000,000 of
                ' 40,000,000 bytes read, the result is 75.
                Return (CLng(Me.BytesRead) * 100) \ Me.TotalBytes
            Else
                Return 0
            End If
        End Function

    End Class

    ''' <summary>
    ''' Tracks downloads in two parallel lists, Downloads and Info, and a DownloadID is simply their
    ''' shared index.
    ''' </summary>
    Public Class TCDownloadManager

        ''' <summary>
        ''' Because this is a value type, copies handed out by GetInfo do not follow later changes,
        ''' and updates must write the copy back into Info.
        ''' </summary>
        Public Structure DownloadInfo
            Public URL As String
            Public DestFilename As String
            Public PercentComplete As Integer
            Public BytesTransferred As Integer
            Public TotalBytes As Integer
        End Structure

        Public Event DownloadsChanged()

        Public Event DownloadComplete(ByVal DownloadID As Integer, ByVal BytesTransferred As Integer)
        Public Event DownloaderStatusChanged(ByVal DownloadID As Integer, ByVal PercentComplete As Integer, ByVal BytesTransferred As Integer, ByVal TotalBytes As Integer)

        ''' <summary>
        ''' The Handles clause on TCDownloader_DownloadStatus refers to this field, and AddDownload
        ''' attaches the same handler to each new download through AddHandler.
        ''' </summary>
        Private WithEvents dlDownloader As New TCDownloader
        ''' <summary>
        ''' Removing an entry shifts every later ID down by one; after ID 1 is removed from three
        ''' downloads, the old ID 2 becomes ID 1.
        ''' </summary>
        Public Downloads As New ArrayList
        Private Info As New ArrayList

        ''' <summary>
        ''' Passes Append True, so a file already at DestFileName is continued from its length
        ''' rather than overwritten; the new download's ID is the previous Count.
        ''' </summary>
        Public Sub AddDownload(ByVal URL As String, ByVal DestFileName As String)
            Dim dl As New TCDownloader
            AddHandler dl.DownloadStatus, AddressOf Me.TCDownloader_DownloadStatus
            Downloads.Add(dl)
            Dim di As New DownloadInfo
            di.URL = URL
            di.DestFilename = DestFileName
            Info.Add(di)
            ' Started once the download is listed, so its first status finds it.
            dl.Download(URL, DestFileName, True)
            RaiseEvent DownloadsChanged()
        End Sub
        ''' <summary>
        ''' Takes effect after the current read; the download stays listed and can be resumed by its
        ''' ID.
        ''' </summary>
        Public Sub PauseDownload(ByVal DownloadID As Integer)
            Dim dl As TCDownloader = Me.Downloads.Item(DownloadID)
            dl.Pause()
        End Sub
        ''' <summary>
        ''' Restarts with Append True, so the ranged request continues from the current file length.
        ''' </summary>
        Public Sub ResumeDownload(ByVal DownloadID As Integer)
            Dim dl As TCDownloader = Me.Downloads.Item(DownloadID)
            dl.Download(dl.url, dl.fileName, True)
        End Sub
        ''' <summary>
        ''' If the download has already ended, Join returns at once; the list entries are removed
        ''' only after the file is gone, and later IDs then shift down.
        ''' </summary>
        Public Sub CancelDownload(ByVal DownloadID As Integer)
            Dim dl As TCDownloader = Me.Downloads.Item(DownloadID)
            dl.Pause()
            ' The download's thread closes the file once it sees the flag; the file is deleted after.
            If Not dl.thread Is Nothing Then dl.thread.Join()
            If IO.File.Exists(Downloads.Item(DownloadID).fileName) Then
                IO.File.Delete(Downloads.Item(DownloadID).fileName)
            End If
            Downloads.RemoveAt(DownloadID)
            Info.RemoveAt(DownloadID)
            RaiseEvent DownloadsChanged()
        End Sub
        ''' <summary>
        ''' Only drops the list entries; the finished file stays on disk.
        ''' </summary>
        Public Sub CloseCompletedDownload(ByVal DownloadID As Integer)
            Downloads.RemoveAt(DownloadID)
            Info.RemoveAt(DownloadID)
            RaiseEvent DownloadsChanged()
        End Sub
        Public Function GetDownload(ByVal DownloadID As Integer) As TCDownloader
            Return Me.Downloads.Item(DownloadID)
        End Function
        Public Function GetInfo(ByVal DownloadID As Integer) As DownloadInfo
            Return Me.Info.Item(DownloadID)
        End Function

        ''' <summary>
        ''' Finds the sender by reference among Downloads to get its ID, updates that Info entry,
        ''' and raises the manager's events on whichever thread delivered the status.
        ''' </summary>
        Private Sub TCDownloader_DownloadStatus(ByVal sender As Object, ByVal PercentComplete As Integer, ByVal BytesTransferred As Integer, ByVal TotalBytes As Integer) Handles dlDownloader.DownloadStatus
            Dim i As Integer
            For i = 0 To Downloads.Count - 1
                If sender Is Downloads.Item(i) Then
                    ' Copies the entry out, changes it and stores it back, because DownloadInfo is
                    ' a structure held boxed in the ArrayList.
                    Dim di As DownloadInfo = Info(i)
                    di.PercentComplete = PercentComplete
                    di.BytesTransferred = BytesTransferred
                    di.TotalBytes = TotalBytes
                    Info(i) = di
                    RaiseEvent DownloaderStatusChanged(i, PercentComplete, BytesTransferred, TotalBytes)
                    ' Completion is judged by the percent alone, so it fires on the final report
                    ' of a known-length download and of an unknown-length download whose
                    ' TotalBytes was set to BytesRead.
                    If PercentComplete = 100 Then
                        RaiseEvent DownloadComplete(i, BytesTransferred)
                    End If
                End If
            Next
        End Sub
    End Class

End Module
