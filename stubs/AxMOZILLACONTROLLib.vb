' Stand-in for the Mozilla ActiveX control's wrapper (AxMOZILLACONTROLLib): the same plain browser
' control as the AxWebBrowser stand-in, raising this library's event classes.
Namespace Global.AxMOZILLACONTROLLib

    Public Class DWebBrowserEvents2_BeforeNavigate2Event
        Inherits AxSHDocVw.DWebBrowserEvents2_BeforeNavigate2Event
    End Class
    Public Class DWebBrowserEvents2_DocumentCompleteEvent
        Inherits AxSHDocVw.DWebBrowserEvents2_DocumentCompleteEvent
    End Class
    Public Class DWebBrowserEvents2_NewWindow2Event
        Inherits AxSHDocVw.DWebBrowserEvents2_NewWindow2Event
    End Class
    Public Class DWebBrowserEvents2_ProgressChangeEvent
        Inherits AxSHDocVw.DWebBrowserEvents2_ProgressChangeEvent
    End Class
    Public Class DWebBrowserEvents2_StatusTextChangeEvent
        Inherits AxSHDocVw.DWebBrowserEvents2_StatusTextChangeEvent
    End Class
    Public Class DWebBrowserEvents2_TitleChangeEvent
        Inherits AxSHDocVw.DWebBrowserEvents2_TitleChangeEvent
    End Class
    Public Class DWebBrowserEvents2_CommandStateChangeEvent
        Inherits AxSHDocVw.DWebBrowserEvents2_CommandStateChangeEvent
    End Class

    Public Class AxMozillaBrowser
        Inherits AxSHDocVw.BrowserStandIn(Of DWebBrowserEvents2_BeforeNavigate2Event, DWebBrowserEvents2_DocumentCompleteEvent, DWebBrowserEvents2_NewWindow2Event, DWebBrowserEvents2_ProgressChangeEvent, DWebBrowserEvents2_StatusTextChangeEvent, DWebBrowserEvents2_TitleChangeEvent, DWebBrowserEvents2_CommandStateChangeEvent)
    End Class

End Namespace
