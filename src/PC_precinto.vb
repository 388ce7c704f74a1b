' Holds the seal numbers for one record on a form, keeps them in tablaPrecinto shown in DataGrid1,
' and saves or removes them in the PUESTO_CONTROL_SUP_PRECINTO table. Load adds the two columns,
' and cargar styles them. Rows come from cargarDelCSTI, marked "SI", or from typed input, marked
' "NO", and only "NO" rows can be deleted. grabar writes the rows using the record number in
' Puesto_Control.TextBoxNFicha. The adapter, connection, command and dtset fields are reused by
' calcularSecuencial, cargarDelCSTI and eliminar, each of which resets them before use.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlServerCe

Partial Public Class PC_precinto

    ''' <summary>
    ''' The table name "tablaPrecinto" must match the MappingName set in cargar for the grid style
    ''' to apply.
    ''' </summary>
    Public tablaPrecinto As New DataTable("tablaPrecinto", "tablaPrecinto")
    Dim adapter As New SqlCeDataAdapter
    Dim connection As New SqlCeConnection
    Dim command As New SqlCeCommand
    Dim dtset As New DataSet
    Dim i As Integer
    Dim secu As Integer
    ''' <summary>
    ''' Read once when the form is built, so later changes to Login.PDAConeccion are not seen by
    ''' this form.
    ''' </summary>
    Dim coneccionPDA As String = Login.PDAConeccion

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Public Sub calcularSecuencial()
        connection.ConnectionString = coneccionPDA
        command.Connection = connection
        adapter.SelectCommand = command

        command.CommandText = "SELECT MAX(SECUENCIAL) FROM PUESTO_CONTROL_SUP_PRECINTO WHERE FICHA_ID=@ficha"
        command.Parameters.Clear()
        command.Parameters.Add("@ficha", SqlDbType.NVarChar).Value = Puesto_Control.TextBoxNFicha.Text
        dtset.Tables.Clear()
        adapter.Fill(dtset)
        ' MAX returns NULL when the record has no rows; its text is empty and Val gives 0, while a
        ' maximum of 4 gives 4.
        secu = Val(dtset.Tables(0).Rows(0)(0).ToString)
    End Sub


    Private Sub ButtonAgregarPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAgregarPre.Click
        Try

            ' The typed text is not checked, so an empty box still adds a row, marked "NO" so it
            ' can be deleted later.
            tablaPrecinto.Rows.Add(New Object() {TextBoxPrecinto.Text, "NO"})
            TextBoxPrecinto.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub PC_precinto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tablaPrecinto.Columns.Add("Precinto")
        tablaPrecinto.Columns.Add("De Origen")
        DataGrid1.DataSource = tablaPrecinto

    End Sub


    Private Sub ButtonEliminarPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEliminarPre.Click
        Try
            ' The second column is "De Origen"; rows loaded from DEFENSA_PRECINTO carry "SI" and
            ' are kept. With no current row, the index lookup throws and the message box shows it.
            If tablaPrecinto.Rows(DataGrid1.CurrentRowIndex)(1).ToString = "NO" Then
                tablaPrecinto.Rows(DataGrid1.CurrentRowIndex).Delete()
            Else
                MessageBox.Show("Este precinto no se puede eliminar")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Public Sub eliminar()
        Try
            ''''''Eliminar Asignacion de Precinto al puesto de control

            connection.ConnectionString = coneccionPDA
            command.Connection = connection

            command.Parameters.Clear()
            ' Val keeps only the leading number of the text, so "12abc" gives "12" and empty text
            ' gives "0".
            command.CommandText = "DELETE FROM PUESTO_CONTROL_SUP_PRECINTO WHERE FICHA_ID = " + Val(Puesto_Control.TextBoxNFicha.Text).ToString

            connection.Open()
            command.ExecuteNonQuery()
            connection.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ' Closing again here means a failed Open or delete does not leave the shared
            ' connection open.
            connection.Close()
        End Try
    End Sub

    Public Sub grabar()
        Try
            Dim cn As New SqlCeConnection
            Dim cmd As SqlCeCommand
            Dim i As Integer
            cn.ConnectionString = coneccionPDA
            cmd = cn.CreateCommand()

            cmd.Parameters.Clear()
            Try


                ' Each row is written with its own open and close of the connection; if one fails,
                ' rows already written stay saved and the loop stops.
                For i = 0 To tablaPrecinto.Rows.Count - 1 'Tabla de Precinto ingresados en el PC


                        ' The form's caption selects the mode: "Puesto de Control" inserts new
                        ' rows, any other caption updates rows matched by record number and
                        ' position.
                        If Me.Text = "Puesto de Control" Then
                            cmd.CommandText = "INSERT INTO PUESTO_CONTROL_SUP_PRECINTO (FICHA_ID, SECUENCIAL, PRECINTO, PDA, ID ) values(@Param1, @Param2, @Param3, @Param4, @Param5 )"
                        Else
                            cmd.CommandText = "UPDATE PUESTO_CONTROL_SUP_PRECINTO SET PRECINTO=@Param3, PDA=@Param4, ID=@Param5  WHERE FICHA_ID=@Param1 and SECUENCIAL=@Param2"
                        End If


                        ' The parameters are rebuilt on every pass, which works only because they
                        ' are cleared at the end of the pass.
                        Dim p1 As New SqlCeParameter("@Param1", SqlDbType.Int)
                        cmd.Parameters.Add(p1)
                        Dim p2 As New SqlCeParameter("@Param2", SqlDbType.Int)
                        cmd.Parameters.Add(p2)
                        Dim p3 As New SqlCeParameter("@Param3", SqlDbType.NVarChar)
                        cmd.Parameters.Add(p3)
                        Dim p4 As New SqlCeParameter("@Param4", SqlDbType.NVarChar)
                        cmd.Parameters.Add(p4)
                        Dim p5 As New SqlCeParameter("@Param5", SqlDbType.NVarChar)
                        cmd.Parameters.Add(p5)
                        cn.Open()

                        cmd.Prepare()

                        cmd.Parameters("@Param1").Value = Puesto_Control.TextBoxNFicha.Text
                        ' The sequence number is the row's position plus one, so the third row is
                        ' stored as 3; updates match rows by that same position.
                        cmd.Parameters("@Param2").Value = (i + 1).ToString
                        cmd.Parameters("@Param3").Value = tablaPrecinto.Rows(i).Item(0).ToString.Trim
                        cmd.Parameters("@Param4").Value = "1"
                        ' The "SI"/"NO" origin flag is stored in the ID column.
                        cmd.Parameters("@Param5").Value = tablaPrecinto.Rows(i).Item(1).ToString.Trim


                        cmd.ExecuteNonQuery()

                        cn.Close()
                        cmd.Parameters.Clear()
                Next


            Catch ex As Exception

                MessageBox.Show(ex.ToString)
                Try

                    cn.Close()
                Catch xs As Exception

                End Try
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Puesto_Control.Show()
        Me.Hide()
        If tablaPrecinto.Rows.Count > 0 Then
            ' Only the first seal is passed back, and nothing is passed when the table is empty.
            Puesto_Control.TextBoxNumPrecinto.Text = tablaPrecinto.Rows(0)(0).ToString 'Para llevar el valor al puesto de control que se pueda grabar de alia
        End If

    End Sub
    Public Sub cargar()
        Try
            Dim tablaEstilo As New DataGridTableStyle
            tablaEstilo.MappingName = "tablaPrecinto"
            DataGrid1.TableStyles.Clear()
            DataGrid1.TableStyles.Add(tablaEstilo)
            ' Columns are looked up by the names added in Load; if they are not found, the
            ' exception is caught and shown.
            DataGrid1.TableStyles("tablaPrecinto").GridColumnStyles("Precinto").Width = 120
            DataGrid1.TableStyles("tablaPrecinto").GridColumnStyles("De Origen").Width = 60
            ButtonAgregarPre.Enabled = True
            ButtonEliminarPre.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Public Sub cargarDelCSTI()
        Try

            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT NUME_PREC_TRA FROM DEFENSA_PRECINTO WHERE NUME_CSTI_TRA = @csti"
            command.Parameters.Clear()
            ' The value comes from the control form's CSTI text box, not from this form.
            command.Parameters.Add("@csti", SqlDbType.NVarChar).Value = Puesto_Control.TextBoxCSTI.Text
            adapter.SelectCommand = command
            ' dtset is shared with calcularSecuencial. Clearing it makes Tables(0) hold only this
            ' query's result.
            dtset.Tables.Clear()

            adapter.Fill(dtset)
            If dtset.Tables(0).Rows.Count > 0 Then
                For i = 0 To dtset.Tables(0).Rows.Count - 1
                    ' Rows are appended without clearing tablaPrecinto first, so calling this
                    ' twice adds the same seals twice.
                    tablaPrecinto.Rows.Add(New Object() {dtset.Tables(0).Rows(i)(0), "SI"})
                Next
            Else
                ' Manual entry is enabled only when no seals were found for the CSTI.
                ButtonAgregarPre.Enabled = True
                ButtonEliminarPre.Enabled = True

                TextBoxPrecinto.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
