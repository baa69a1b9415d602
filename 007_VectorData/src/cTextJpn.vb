Namespace Global.SetJ

    ''' <summary>
    ''' Puts the caption of the engine's window (vpProcess) in Japanese.
    ''' </summary>
    Public Class cTextJpn

        Private Const WM_SETTEXT As Integer = &HC
        Private Declare Unicode Function SendMessageW Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer

        'sets the Japanese caption of the window hwnd
        Public Sub SetTextJpn(ByVal hwnd As IntPtr)
            SendMessageW(hwnd, WM_SETTEXT, 0, "ベクタープロ")
        End Sub

    End Class

End Namespace
