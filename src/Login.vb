Partial Public Class Login

    ''' <summary>
    ''' The connection string of the other forms: the database PCI.sdf in the folder that the
    ''' program is started from.
    ''' </summary>
    Public PDAConeccion As String = "Data Source=PCI.sdf"

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        TransitoGeneral.Show()
        TransitoGeneral.cargar()
        Me.Hide()
    End Sub
End Class
