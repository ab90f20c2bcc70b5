' Dialog that accepts a counter of 1 or more, rejects smaller or unconvertible text on validation,
' and on OK stores the entered value minus one in ArwApp.Counter.
Option Strict Off
Option Explicit On

Friend Class CounterDlg
    Inherits System.Windows.Forms.Form

    Private Sub CancelBtn_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CancelBtn.Click

        Me.Hide()

    End Sub

    Private Sub CounterValue_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles CounterValue.Validating
        Dim value As Short

        Try
            value = CType(Me.CounterValue.Text, Short)
        Catch ex As Exception
            ' Unconvertible text such as "abc" or "40000" becomes 0, so the check below rejects
            ' it.
            value = 0
        End Try
        If value < 1 Then
            MsgBox("Counter must be 1 or greater.", MsgBoxStyle.Information, "Invalid Counter Value")
            eventArgs.Cancel = True
        End If
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles OKButton.Click

        ' Entering 5 stores 4.
        ArwApp.Counter = CType(Me.CounterValue.Text, Short) - 1

        Me.Hide()

    End Sub

End Class
