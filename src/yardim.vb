''' <summary>
''' The Help window. Form1_Load fills its title, group caption and how-to text from the language
''' file, and the Yardım menu shows it.
''' </summary>
Public Class yardim

    ' Closed by the user, the window only hides, so the next Yardım shows the texts Load put here.
    Private Sub yardim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
