' Stand-in for SendMessage in coredll.dll, the Windows CE host library of the device, which does not
' exist here. It answers the two messages that frmView sends to its multiline text boxes.
Public Module Coredll

    Private Const EM_GETLINECOUNT As Integer = &HBA
    Private Const EM_SETTABSTOPS As Integer = &HCB

    ''' <summary>
    ''' EM_GETLINECOUNT gives the number of lines the text box behind hWnd shows, its text wrapped
    ''' at its width in its font, as its own layout has them. EM_SETTABSTOPS is accepted.
    ''' </summary>
    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Object) As Integer
        Select Case msg
            Case EM_GETLINECOUNT
                Dim box As TextBox = CType(Control.FromHandle(hWnd), TextBox)
                Return box.GetLineFromCharIndex(box.TextLength) - box.GetLineFromCharIndex(0) + 1
            Case EM_SETTABSTOPS
                Return 1
        End Select
        Return 0
    End Function

End Module
