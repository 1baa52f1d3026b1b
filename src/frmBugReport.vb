''' <summary>
''' Collects a free-text report with optional name, email and subject, builds it into one plain-text
''' message, and posts it as a URL-encoded form to a fixed web address. The constructor keeps a
''' reference to the main form. The submit handler reads that form for the popup-blocker state and
''' the URLs of open browser tabs, and reads tcMod for the settings block. The submit button is
''' disabled during the upload and re-enabled only on failure, while success closes the form.
''' </summary>
Public Class frmBugReport
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set once in the constructor and read only while a report is built; a null main form would
    ''' make the Status section throw, which lands in the Catch.
    ''' </summary>
    Private _frmMain As frmMain
    Public Sub New(ByRef MainForm As frmMain)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        _frmMain = MainForm

        'Add any initialization after the InitializeComponent() call

    End Sub
    Private Sub frmBugReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Builds the message in a fixed order: header, contact lines (each written only when its box
    ''' is non-empty), report text, optional settings block, then status and optional tab URLs.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim byteVar As Byte()
        Dim bugVar As String
        Dim TcWC As System.Net.WebClient
        Dim TcInt As Integer
        ' Compared with the empty string exactly, so a report made only of spaces is still sent.
        If txtReport.Text <> "" Then
            Try
                btnSubmit.Enabled = False
                bugVar = "TorbeTor v" & Application.ProductVersion & " Bug Report / Comments" & vbNewLine & vbNewLine
                bugVar = bugVar & "------------------" & vbNewLine
                If txtName.Text <> "" Then
                    bugVar = bugVar & "Name: " & txtName.Text & vbNewLine
                End If
                If txtEmail.Text <> "" Then
                    bugVar = bugVar & "Email: " & txtEmail.Text & vbNewLine
                End If
                If txtSubject.Text <> "" Then
                    bugVar = bugVar & "Subject: " & txtSubject.Text & vbNewLine
                End If
                bugVar = bugVar & "------------------" & vbNewLine & vbNewLine
                bugVar = bugVar & "Report: " & vbNewLine & txtReport.Text & vbNewLine & vbNewLine
                ' The settings block is included when this box is unchecked; checking it leaves
                ' the settings out.
                If chkNSsettings.Checked = False Then
                    bugVar = bugVar & "------------------" & vbNewLine
                    bugVar = bugVar & "Settings:" & vbNewLine & vbNewLine
                    bugVar = bugVar & "Default Web Engine: " & tcMod.DefaultEngine & vbNewLine
                    bugVar = bugVar & "Homepage: " & tcMod.Homepage & vbNewLine
                    bugVar = bugVar & "Search Page: " & tcMod.SearchPage & vbNewLine
                    bugVar = bugVar & "Sidebar Width: " & tcMod.SidebarWidth & vbNewLine
                    bugVar = bugVar & "Address Bar Hot Tracking: " & tcMod.AddressBarHT & vbNewLine
                    bugVar = bugVar & "Handle Popups in New Tabs: " & tcMod.HandlePopupsInNewTabs & vbNewLine
                    bugVar = bugVar & "Open RSS Links in New Tabs: " & tcMod.OpenRSSLinkInNewTab & vbNewLine
                    bugVar = bugVar & "Show Tabbed UI w/ 1 tab open: " & tcMod.ShowTabbedUIforSingleTab & vbNewLine
                    bugVar = bugVar & "Enable Website Icons: " & tcMod.EnableWebsiteIcons & vbNewLine
                    bugVar = bugVar & "------------------" & vbNewLine & vbNewLine
                End If
                bugVar = bugVar & "------------------" & vbNewLine
                bugVar = bugVar & "Status:" & vbNewLine & vbNewLine
                ' Inverts AllowPopups, so a main form that allows popups reports the blocker as
                ' False.
                bugVar = bugVar & "Popup Blocker Enabled: " & (Not _frmMain.AllowPopups) & vbNewLine
                If chkNSbrowserURLs.Checked Then
                    bugVar = bugVar & "Open Browser Tabs:" & vbNewLine
                    If _frmMain.tcMain.TabCount > 0 Then
                        ' Walks every tab index but records only those IsBrowserTab accepts, so
                        ' with tabs 0 to 2 where only tab 1 is a browser, one URL line is added.
                        For TcInt = 0 To _frmMain.tcMain.TabCount - 1
                            If _frmMain.IsBrowserTab(TcInt) = True Then
                                bugVar = bugVar & _frmMain.OpenedBrowser(TcInt).LocationURL & vbNewLine
                            End If
                        Next
                    End If
                End If
                ' Runs after the message body is finished, so these fallbacks fill only the posted
                ' form fields, not the Email and Subject lines above. A box holding only spaces
                ' counts as blank here, and the fallback is written back into the visible text
                ' box.
                If txtEmail.Text.Replace(" ", "") = "" Then
                    txtEmail.Text = "bugreport@bugreports.example"
                End If
                If txtSubject.Text.Replace(" ", "") = "" Then
                    txtSubject.Text = "Bug Report"
                End If
                TcWC = New System.Net.WebClient()
                TcWC.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
                ' Each value is percent-escaped so that &, = and line breaks in the report cannot
                ' split the form fields; the whole body is then encoded as ASCII.
                byteVar = System.Text.Encoding.ASCII.GetBytes("email=" & Uri.EscapeDataString(txtEmail.Text) & "&subject=[TorbeTor] " & Uri.EscapeDataString(txtSubject.Text) & "&message=" & Uri.EscapeDataString(bugVar))
                ' UploadData blocks the UI thread until the server answers; a network failure or
                ' an HTTP error status raises an exception that reaches the Catch.
                TcWC.UploadData("http://www.bugreports.example/software/BugReport/submit.php", "POST", byteVar)
                MsgBox("Bug report / comment submitted.", MsgBoxStyle.Information)
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.ToString)
                ' The text is kept and the report can be sent again.
                btnSubmit.Enabled = True
            Finally
                ' TcWC is still Nothing if an exception occurs before it is created, hence the
                ' check.
                If TcWC IsNot Nothing Then TcWC.Dispose()
            End Try
        Else
            MsgBox("Please enter a bug/comment description before submitting report.", MsgBoxStyle.Information, "Bug/Comment Report")
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
