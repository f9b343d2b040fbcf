''' <summary>
''' Start form whose two buttons open Form2 and Form3 without blocking, through Visual Basic's
''' default form instances.
''' </summary>
Public Class Form1

    Private Sub btnStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandard.Click
        Form2.Show()
    End Sub

    Private Sub btnNonStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonStandard.Click
        Form3.Show()
    End Sub
End Class
