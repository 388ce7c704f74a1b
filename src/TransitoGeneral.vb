Imports System.Data.SqlServerCe

Partial Public Class TransitoGeneral

    Dim adapter As New SqlCeDataAdapter
    Dim connection As New SqlCeConnection
    Dim command As New SqlCeCommand
    Dim dtset As New DataSet

    ''' <summary>
    ''' Fills the grid with the inspection records, by ficha number.
    ''' </summary>
    Public Sub cargar()
        Try
            connection.ConnectionString = Login.PDAConeccion
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT FICHA_ID, NUME_CSTI_TRA, FICHA_ESTADO FROM PUESTO_CONTROL_SUP ORDER BY FICHA_ID"
            dtset.Tables.Clear()
            adapter.Fill(dtset)
            DataGrid1.DataSource = dtset.Tables(0)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Show comes first: cargarDatos sets the widths of the product grid's columns, which exist
        ' once the form has loaded.
        Puesto_Control.Show()
        Puesto_Control.cargarDatos()
        Me.Hide()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The grid's own row index stays 0 on an empty list under Mono; its list position is -1 there.
        If DataGrid1.BindingContext(DataGrid1.DataSource).Position = -1 Then
            MessageBox.Show("Seleccione registro a editar")
            Return
        End If
        Puesto_Control.nficha = DataGrid1(DataGrid1.CurrentRowIndex, 0).ToString
        ' Any title other than "Puesto de Control" makes Grabar update the record.
        Puesto_Control.Text = "Editar Puesto de Control"
        Puesto_Control.Show()
        Puesto_Control.cargarDatos()
        Puesto_Control.editarPCI()
        Me.Hide()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Login.Close()
    End Sub
End Class
