' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' to be had here: only what ArwApp calls, handed on to Windows Forms and the Visual Basic runtime.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum

    Public Module FormsAndFormat
        Public Sub ShowForm(form As Form, modal As FormShowConstants, owner As Form)
            If modal = FormShowConstants.Modal Then
                form.ShowDialog(owner)
                ' Mono leaves the owner disabled when a modal form ends by hiding itself, as
                ' CounterDlg does; Windows enables it again.
                owner.Enabled = True
            Else
                form.Show(owner)
            End If
        End Sub

        Public Function Format(expression As Object) As String
            Return Strings.Format(expression)
        End Function
    End Module
End Namespace
