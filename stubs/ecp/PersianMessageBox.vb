' Stand-in for the ECP PersianMessageBox library, which no registry serves: a right-to-left MessageBox.
Namespace Global.ECP.PersianMessageBox

    Public Class PersianMessageBox

        Public Enum Buttons
            OK = MessageBoxButtons.OK
            OKCancel = MessageBoxButtons.OKCancel
            YesNo = MessageBoxButtons.YesNo
        End Enum

        Public Enum Icon
            None = MessageBoxIcon.None
            Information = MessageBoxIcon.Information
            Warning = MessageBoxIcon.Warning
            [Error] = MessageBoxIcon.Error
            Question = MessageBoxIcon.Question
        End Enum

        Public Shared Function Show(text As String, caption As String, buttons As Buttons, Optional icon As Icon = Icon.None) As DialogResult
            Return MessageBox.Show(text, caption, CType(buttons, MessageBoxButtons), CType(icon, MessageBoxIcon), MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading)
        End Function
    End Class
End Namespace
