Public Class Transacciones

    ''' <summary>
    ''' Salir hides the form and shows Login again; closing the window ends the program, as
    ''' Productores does.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Login.Show()
        Me.Hide()
    End Sub

    Private Sub Transacciones_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Login.Close()
    End Sub
End Class
