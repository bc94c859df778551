Namespace ESSUtility
    Public Module mdlMsg
        ''' <summary>
        ''' Shows a message box and returns the user's answer. The standard message box lays out its
        ''' own text, so alignment is taken but not applied.
        ''' </summary>
        Public Function Thongbao(message As String, style As MsgBoxStyle, title As String, alignment As ContentAlignment) As MsgBoxResult
            Dim buttons = CType(style And &HF, MessageBoxButtons)
            Dim icon = CType(style And &H70, MessageBoxIcon)
            Return CType(MessageBox.Show(message, title, buttons, icon), MsgBoxResult)
        End Function

        ''' <summary>Puts message on control, its icon on the given side.</summary>
        Public Sub SetErrPro(control As Control, errorProvider As ErrorProvider, message As String, alignment As ErrorIconAlignment)
            errorProvider.SetIconAlignment(control, alignment)
            errorProvider.SetError(control, message)
        End Sub
    End Module
End Namespace
