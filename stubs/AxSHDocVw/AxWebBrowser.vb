' Stand-in for AxSHDocVw.AxWebBrowser, the ActiveX wrapper of Internet Explorer's browser control, which
' needs COM and is not to be had here. It renders nothing: Navigate shows the address it was sent to and
' the text of the page it reads there.
Public Class AxWebBrowser
    Inherits TextBox
    Implements System.ComponentModel.ISupportInitialize

    Public Sub New()
        Multiline = True
        [ReadOnly] = True
        ScrollBars = ScrollBars.Vertical
    End Sub

    ' Kept only because the designer sets it; there is no ActiveX state to restore.
    Public Property OcxState As AxHost.State

    Public Sub Navigate(ByVal URL As String)
        Dim page As String
        Try
            Using client As New System.Net.WebClient()
                page = client.DownloadString(URL)
            End Using
        Catch ex As Exception
            page = ex.Message
        End Try
        Text = URL & vbCrLf & page
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
