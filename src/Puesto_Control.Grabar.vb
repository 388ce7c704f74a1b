' Handles the destination place lists and the save step of the control-post form. Picking a
' destination department fills the province list, and picking a province fills the district list.
' Both handlers read the local SQL Server Compact database through the shared connection, command,
' adapter and dtset2 fields, and both take codes from the last two characters of each combo item.
' The save menu item checks that every required combo has text. It then inserts a
' PUESTO_CONTROL_SUP row when the caption is "Puesto de Control" and otherwise updates the row
' keyed by ficha and sede; afterwards it rewrites seal rows and, for one transit type, product
' rows, refreshes TransitoGeneral and hides the form.
Imports System.Data.SqlServerCe

Partial Public Class Puesto_Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the destination province list for the chosen department. A failure is shown, and the
    ''' list keeps its previous items.
    ''' </summary>
    Private Sub ComboBoxDptoDestino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDptoDestino.SelectedIndexChanged
        Try
            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT CODI_PROV_TPR, NOMB_PROV_TPR " & _
                                            " FROM TPROVINCIAS WHERE CODI_DEPA_DPT = @dpto "
            command.Parameters.Clear()
            ' Department code is the last two characters of the trimmed item text, so every item
            ' must end in a two-character code. For example, "CUSCO    08" gives "08". With text
            ' shorter than two characters, Substring throws, the Catch shows it, and the province
            ' list keeps its previous items.
            command.Parameters.AddWithValue("@dpto", ComboBoxDptoDestino.Text.Trim.Substring(ComboBoxDptoDestino.Text.Trim.Length - 2, 2))
            ' Tables are cleared before Fill so that Tables(0) holds only this query's rows;
            ' otherwise Fill would add them to the table left by an earlier query on dtset2.
            dtset2.Tables.Clear()
            adapter.Fill(dtset2)
            ' The command object is shared by both handlers, so its parameters are cleared again
            ' after the query and the next user starts from an empty collection.
            command.Parameters.Clear()

            ComboBoxProvDestino.Items.Clear()
            For i = 0 To dtset2.Tables(0).Rows.Count - 1
                ' Each item is the province name, a long run of spaces, then the code from column
                ' 0. The province handler trims the text and reads its last two characters, so for
                ' name LIMA and code 01 it recovers 01. The district list is not touched here.
                ComboBoxProvDestino.Items.Add(dtset2.Tables(0).Rows(i)(1) + "                                               " + dtset2.Tables(0).Rows(i)(0))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the district list for the chosen destination province. The query needs both codes,
    ''' so it reads the department code from the department combo as it stands now and the province
    ''' code from this combo, each as the last two characters of the trimmed text. A failure at any
    ''' step is shown, and the district list keeps its previous items.
    ''' </summary>
    Private Sub ComboBoxProvDestino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxProvDestino.SelectedIndexChanged
        Try
            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT CODI_DIST_TDI, NOMB_DIST_TDI " & _
                                            " FROM TDISTRITOS WHERE CODI_DEPA_DPT = @dpto AND CODI_PROV_TPR = @prov "
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@dpto", ComboBoxDptoDestino.Text.Trim.Substring(ComboBoxDptoDestino.Text.Trim.Length - 2, 2))
            command.Parameters.AddWithValue("@prov", ComboBoxProvDestino.Text.Trim.Substring(ComboBoxProvDestino.Text.Trim.Length - 2, 2))
            dtset2.Tables.Clear()
            adapter.Fill(dtset2)
            command.Parameters.Clear()

            ComboBoxDistDestino.Items.Clear()
            For i = 0 To dtset2.Tables(0).Rows.Count - 1
                ' Items use the same layout of name, spaces, then code, so the save step reads the
                ' district code back the same way.
                ComboBoxDistDestino.Items.Add(dtset2.Tables(0).Rows(i)(1) + "                                                     " + dtset2.Tables(0).Rows(i)(0))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form. Nine combos must have text, and each empty one adds its own line to alerta;
    ''' if any is missing the whole list is shown in one box and nothing is written. Only length is
    ''' checked here. Codes are cut from the text later, and a text too short for those Substring
    ''' calls throws into the outer Catch.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            Dim alerta As String = ""
            If ComboBoxDptoOrigen.Text.Length = 0 Then
                alerta = alerta & "* Seleccione un Departamento de Origen." & vbCrLf
            End If
            If ComboBoxProvOrigen.Text.Length = 0 Then
                alerta = alerta & "* Seleccione una Provincia de Origen." & vbCrLf
            End If
            If ComboBoxDistOrigen.Text.Length = 0 Then
                alerta = alerta & "* Seleccione un Distrito de Origen." & vbCrLf
            End If
            If ComboBoxDptoDestino.Text.Length = 0 Then
                alerta = alerta & "Seleccione un Departamento de Destino" & vbCrLf
            End If
            If ComboBoxProvDestino.Text.Length = 0 Then
                alerta = alerta & "Seleccione una Provincia de Destino" & vbCrLf
            End If
            If ComboBoxDistDestino.Text.Length = 0 Then
                alerta = alerta & "Seleccione un Distrito de Destino" & vbCrLf
            End If
            If ComboBoxTipoTrans.Text.Length = 0 Then
                alerta = alerta & "Seleccione un Tipo de Transporte" & vbCrLf
            End If
            If ComboBoxUso.Text.Length = 0 Then
                alerta = alerta & "Seleccione un Uso o Propósito" & vbCrLf
            End If
            If ComboBoxConclu.Text.Length = 0 Then
                alerta = alerta & "Seleccione un Dictamen" & vbCrLf
            End If
            If alerta.Length = 0 Then
                connection.ConnectionString = coneccionPDA
                Dim cmd As SqlCeCommand = connection.CreateCommand()
                ' The caption picks the mode. Exactly "Puesto de Control" inserts a new row with
                ' all 54 values, and any other caption updates the row whose FICHA_ID and
                ' CODI_SEDE_SED match @Param1 and @Param2. The update leaves out
                ' FECHA_INICIO_EJECUCION and the last four columns, so those keep the values
                ' stored at insert.
                If Me.Text = "Puesto de Control" Then
                    cmd.CommandText = "INSERT INTO PUESTO_CONTROL_SUP(FICHA_ID, CODI_SEDE_SED, NUME_CSTI_TRA, LUGAR_ORIGEN, DEPARTAMENTO_ORIGEN, PROVINCIA_ORIGEN, DISTRITO_ORIGEN, DEPARTAMENTO_DESTINO, PROVINCIA_DESTINO, DISTRITO_DESTINO, LUGAR_DESTINO, USO_PROPOSITO, CERTIFICADO_FUMIGACION, PRECINTO_SEGURIDAD_FLAG, PRECINTO_SEGURIDAD_NUMERO, CODI_PROD_PRO, TIPO_TRANSPORTE, NOMBRE_TRANSPORTISTA, DOCUMENTO_IDENTIDAD, NUMERO_LICENCIA, VEHICULO, MODELO, MARCA, PLACA, PLACA_1, OBSERVACION, ESTADO, PUESTO_CONTROL, FICHA_ESTADO, PERSONAL_ESPECIALISTA, FECHA_INICIO_EJECUCION, TIPO_AGENTE, CODIGO_AGENTE, NOMBRE_PRODUCTOR, BOVINO_HEMBRA, BOVINO_MACHO, EQUINO_MACHO, OVINO_HEMBRA, OVINO_MACHO, CAPRINO_HEMBRA, CAPRINO_MACHO, PORCINO_HEMBRA, PORCINO_MACHO, CAMELIDOS_HEMBRA, CAMELIDOS_MACHO, AVES_TOTAL, CONCLUSION, OBSERVADO, EQUINO_HEMBRA, PDA, CODI_SEDE_CSTI, TIPO_DOC_PRODUCTOR, NUME_DOC_PRODUCTOR, TIPO_CSTI_TRANSITO ) values(@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7, @Param8, @Param9, @Param10, @Param11, @Param12, @Param13, @Param14, @Param15, @Param16, @Param17, @Param18, @Param19, @Param20, @Param21, @Param22, @Param23, @Param24, @Param25, @Param26, @Param27, @Param28, @Param29, @Param30, @Param31, @Param32, @Param33, @Param34, @Param35, @Param36, @Param37, @Param38, @Param39, @Param40, @Param41, @Param42, @Param43, @Param44, @Param45, @Param46, @Param47, @Param48, @Param49, @Param50, @Param51, @Param52, @Param53, @Param54 )"

                Else
                    cmd.CommandText = "UPDATE PUESTO_CONTROL_SUP SET NUME_CSTI_TRA=@Param3, LUGAR_ORIGEN=@Param4, DEPARTAMENTO_ORIGEN=@Param5, PROVINCIA_ORIGEN=@Param6, DISTRITO_ORIGEN=@Param7, DEPARTAMENTO_DESTINO=@Param8, PROVINCIA_DESTINO=@Param9, DISTRITO_DESTINO=@Param10, LUGAR_DESTINO=@Param11, USO_PROPOSITO=@Param12, CERTIFICADO_FUMIGACION=@Param13, PRECINTO_SEGURIDAD_FLAG=@Param14, PRECINTO_SEGURIDAD_NUMERO=@Param15, CODI_PROD_PRO=@Param16, TIPO_TRANSPORTE=@Param17, NOMBRE_TRANSPORTISTA=@Param18, DOCUMENTO_IDENTIDAD=@Param19, NUMERO_LICENCIA=@Param20, VEHICULO=@Param21, MODELO=@Param22, MARCA=@Param23, PLACA=@Param24, PLACA_1=@Param25, OBSERVACION=@Param26, ESTADO=@Param27, PUESTO_CONTROL=@Param28, FICHA_ESTADO=@Param29, PERSONAL_ESPECIALISTA=@Param30, TIPO_AGENTE=@Param32, CODIGO_AGENTE=@Param33, NOMBRE_PRODUCTOR=@Param34, BOVINO_HEMBRA=@Param35, BOVINO_MACHO=@Param36, EQUINO_MACHO=@Param37, OVINO_HEMBRA=@Param38, OVINO_MACHO=@Param39, CAPRINO_HEMBRA=@Param40, CAPRINO_MACHO=@Param41, PORCINO_HEMBRA=@Param42, PORCINO_MACHO=@Param43, CAMELIDOS_HEMBRA=@Param44, CAMELIDOS_MACHO=@Param45, AVES_TOTAL=@Param46, CONCLUSION=@Param47, OBSERVADO=@Param48, EQUINO_HEMBRA=@Param49, PDA=@Param50 " & _
                                  "  WHERE FICHA_ID=@Param1 AND CODI_SEDE_SED=@Param2 "
                End If

                ' Parameters are created with their types here and given values only after Prepare
                ' below. For example, @Param15 and the animal counts are Int, so the Double that
                ' Val returns is converted when the statement runs.
                Dim param As SqlCeParameter
                param = New SqlCeParameter("@Param1", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param2", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param3", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param4", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param5", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param6", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param7", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param8", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param9", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param10", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param11", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param12", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param13", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param14", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param15", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param16", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param17", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param18", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param19", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param20", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param21", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param22", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param23", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param24", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param25", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param26", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param27", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param28", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param29", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param30", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                ' @Param31 appears only in the INSERT text, so it is added only in insert mode.
                ' The same caption test guards @Param51 to @Param54 and their values further down.
                If Me.Text = "Puesto de Control" Then

                    param = New SqlCeParameter("@Param31", SqlDbType.DateTime)
                    cmd.Parameters.Add(param)
                End If
                param = New SqlCeParameter("@Param32", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param33", SqlDbType.NChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param34", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param35", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param36", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param37", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param38", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param39", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param40", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param41", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param42", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param43", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param44", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param45", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param46", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param47", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param48", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param49", SqlDbType.Int)
                cmd.Parameters.Add(param)
                param = New SqlCeParameter("@Param50", SqlDbType.NVarChar)
                cmd.Parameters.Add(param)

                If Me.Text = "Puesto de Control" Then

                    param = New SqlCeParameter("@Param51", SqlDbType.NVarChar)
                    cmd.Parameters.Add(param)
                    param = New SqlCeParameter("@Param52", SqlDbType.NVarChar)
                    cmd.Parameters.Add(param)
                    param = New SqlCeParameter("@Param53", SqlDbType.NVarChar)
                    cmd.Parameters.Add(param)
                    param = New SqlCeParameter("@Param54", SqlDbType.NVarChar)
                    cmd.Parameters.Add(param)

                End If

                ' Open throws on a connection that is already open, so the connection is closed
                ' first and any error from that close is ignored.
                Try
                    connection.Close()
                Catch ex As Exception

                End Try
                connection.Open()
                ' Prepare needs an open connection, so it comes after Open and before any values
                ' are set.
                cmd.Prepare()

                ' @Param1 is declared Int but receives the trimmed ficha text, which is converted
                ' when the statement runs. In update mode this value and @Param2 select the row to
                ' change.
                cmd.Parameters("@Param1").Value = TextBoxNFicha.Text.Trim
                cmd.Parameters("@Param2").Value = TextBoxCodSede.Text.Trim
                cmd.Parameters("@Param3").Value = TextBoxCSTI.Text.Trim
                cmd.Parameters("@Param4").Value = cargo
                ' Each location code is the last two characters of the trimmed combo text, which
                ' matches the name, spaces, code items that the handlers above build. For example,
                ' an item ending in 15 stores 15.
                cmd.Parameters("@Param5").Value = ComboBoxDptoOrigen.Text.Trim.Substring(ComboBoxDptoOrigen.Text.Trim.Length - 2, 2)
                cmd.Parameters("@Param6").Value = ComboBoxProvOrigen.Text.Trim.Substring(ComboBoxProvOrigen.Text.Trim.Length - 2, 2)
                cmd.Parameters("@Param7").Value = ComboBoxDistOrigen.Text.Trim.Substring(ComboBoxDistOrigen.Text.Trim.Length - 2, 2)
                cmd.Parameters("@Param8").Value = ComboBoxDptoDestino.Text.Trim.Substring(ComboBoxDptoDestino.Text.Trim.Length - 2, 2)
                cmd.Parameters("@Param9").Value = ComboBoxProvDestino.Text.Trim.Substring(ComboBoxProvDestino.Text.Trim.Length - 2, 2)
                cmd.Parameters("@Param10").Value = ComboBoxDistDestino.Text.Trim.Substring(ComboBoxDistDestino.Text.Trim.Length - 2, 2)
                ' LUGAR_ORIGEN takes the cargo field. LUGAR_DESTINO, CODI_PROD_PRO, VEHICULO,
                ' MODELO, MARCA, ESTADO and PUESTO_CONTROL are written as empty strings in both
                ' modes.
                cmd.Parameters("@Param11").Value = ""
                ' Use, transport type and, in insert mode, CSTI type store only the last character
                ' of their trimmed combo text, so those items must end in a one-character code.
                cmd.Parameters("@Param12").Value = ComboBoxUso.Text.Trim.Substring(ComboBoxUso.Text.Trim.Length - 1, 1)
                cmd.Parameters("@Param13").Value = TextBoxCFumiga.Text.Trim
                ' Pre1 stores S and Pre2 stores N. If neither is checked, no value is assigned to
                ' @Param14 here.
                If RadioButtonPre1.Checked Then
                    cmd.Parameters("@Param14").Value = "S"
                End If
                If RadioButtonPre2.Checked Then
                    cmd.Parameters("@Param14").Value = "N"
                End If

                ' Val reads the leading number and ignores the rest, so 12A gives 12 and an empty
                ' box gives 0. The animal counts below follow the same rule.
                cmd.Parameters("@Param15").Value = Val(TextBoxNumPrecinto.Text)
                cmd.Parameters("@Param16").Value = ""
                cmd.Parameters("@Param17").Value = ComboBoxTipoTrans.Text.Trim.Substring(ComboBoxTipoTrans.Text.Trim.Length - 1, 1)
                cmd.Parameters("@Param18").Value = TextBoxTransportista.Text.Trim.ToUpper
                cmd.Parameters("@Param19").Value = TextBoxTransDNI.Text.Trim
                cmd.Parameters("@Param20").Value = TextBoxNumLicencia.Text.Trim
                cmd.Parameters("@Param21").Value = ""
                cmd.Parameters("@Param22").Value = ""
                cmd.Parameters("@Param23").Value = ""
                cmd.Parameters("@Param24").Value = TextBoxPlaca1.Text.Trim.ToUpper
                cmd.Parameters("@Param25").Value = TextBoxPlaca2.Text.Trim.ToUpper
                cmd.Parameters("@Param26").Value = TextBoxObserv.Text.Trim.ToUpper
                cmd.Parameters("@Param27").Value = ""
                cmd.Parameters("@Param28").Value = ""
                cmd.Parameters("@Param29").Value = TextBoxEstado.Text.Trim
                cmd.Parameters("@Param30").Value = TextBoxCodEspe.Text.Trim
                If Me.Text = "Puesto de Control" Then
                    ' The start time comes from the device clock at insert, and an update never
                    ' changes it.
                    cmd.Parameters("@Param31").Value = DateTime.Now
                End If
                cmd.Parameters("@Param32").Value = "07"
                ' Unlike the other codes, Trim runs after Substring here. For a PC combo text
                ' ending in a space and a digit, such as "PC 5", the two characters " 5" become
                ' "5".
                cmd.Parameters("@Param33").Value = Login.ComboBoxPC.Text.Substring(Login.ComboBoxPC.Text.Length - 2, 2).Trim
                cmd.Parameters("@Param34").Value = TextBoxProductor.Text.Trim.ToUpper
                cmd.Parameters("@Param35").Value = Val(TextBoxBovHem.Text.Trim)
                cmd.Parameters("@Param36").Value = Val(TextBoxBovMac.Text.Trim)
                cmd.Parameters("@Param37").Value = Val(TextBoxEquMac.Text.Trim)
                cmd.Parameters("@Param38").Value = Val(TextBoxOviHem.Text.Trim)
                cmd.Parameters("@Param39").Value = Val(TextBoxOviMac.Text.Trim)
                cmd.Parameters("@Param40").Value = Val(TextBoxCapHem.Text.Trim)
                cmd.Parameters("@Param41").Value = Val(TextBoxCapMac.Text.Trim)
                cmd.Parameters("@Param42").Value = Val(TextBoxPorHem.Text.Trim)
                cmd.Parameters("@Param43").Value = Val(TextBoxPorMac.Text.Trim)
                cmd.Parameters("@Param44").Value = Val(TextBoxCamHem.Text.Trim)
                cmd.Parameters("@Param45").Value = Val(TextBoxCamMac.Text.Trim)
                cmd.Parameters("@Param46").Value = Val(TextBoxAves.Text.Trim)
                cmd.Parameters("@Param47").Value = ComboBoxConclu.Text.Trim.ToUpper
                Try
                    ' Only the first three characters of the sanitary measure combo are stored.
                    ' Text shorter than three characters, including an empty combo, makes
                    ' Substring throw, and "NNN" is stored instead.
                    cmd.Parameters("@Param48").Value = ComboBoxMedSanit.Text.Substring(0, 3)
                Catch ex As Exception
                    cmd.Parameters("@Param48").Value = "NNN"
                End Try

                cmd.Parameters("@Param49").Value = Val(TextBoxEquHem.Text)
                ' @Param50 is always the string 1, as is the PDA column written by
                ' agregarProductos.
                cmd.Parameters("@Param50").Value = "1"

                If Me.Text = "Puesto de Control" Then

                    cmd.Parameters("@Param51").Value = Sede_CSTI.Trim
                    cmd.Parameters("@Param52").Value = tipo_docu_prop.Trim
                    cmd.Parameters("@Param53").Value = nume_docu_prop.Trim
                    cmd.Parameters("@Param54").Value = ComboBoxTipoCSTI.Text.Trim.Substring(ComboBoxTipoCSTI.Text.Trim.Length - 1, 1)
                End If

                ' If this call or any step before it throws, the outer Catch shows the error,
                ' nothing is written, and the form stays open with its entries.
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                ' The connection is closed before the follow-up steps because agregarProductos
                ' opens this same connection, and Open would throw on a connection left open.
                connection.Close()
                ' The record's seal rows are deleted, and written again only when seals were
                ' marked present, so an edit replaces the earlier seal rows instead of adding to
                ' them or leaving them. A seal failure is shown to the user but does not stop the
                ' rest of the save.
                PC_precinto.eliminar()
                If RadioButtonPre1.Checked Then
                    'grabar precinto
                    Try
                        PC_precinto.grabar()
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString)
                    End Try
                End If
                ' Products are rewritten only when the CSTI type combo has its second entry
                ' selected. eliminarProductos runs first, and then agregarProductos inserts every
                ' tablaProd row again with sequence numbers from 1. For other entries this method
                ' does not touch product rows.
                If ComboBoxTipoCSTI.SelectedIndex = 1 Then
                    eliminarProductos()
                    agregarProductos()
                End If
                ' After a completed save, the list form is shown and reloaded, and the seal table
                ' and form fields are cleared. The caption is reset so that the next use of this
                ' form inserts unless the caption is changed again.
                TransitoGeneral.Show()
                TransitoGeneral.cargar()
                PC_precinto.tablaPrecinto.Clear()
                limpiar()
                Me.Text = "Puesto de Control"
                Me.Hide()
            Else
                MessageBox.Show(alerta)
            End If
        Catch ex As Exception
            ' Close is called even when the failure came after the connection was already closed;
            ' closing a closed connection has no effect.
            MessageBox.Show(ex.ToString)
            connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one PUESTO_CONTROL_SUP_PRODUCTOS row for each row of tablaProd, all tied to the
    ''' current sede, CSTI and ficha. The command and its seven parameters are built once and the
    ''' connection is opened once; only the values change per row. A failure on any row is shown and
    ''' the connection is closed, and rows inserted before it stay because no transaction is used.
    ''' </summary>
    Sub agregarProductos()
        Try
            connection.ConnectionString = coneccionPDA
            Dim cmd As SqlCeCommand = connection.CreateCommand()
            cmd.CommandText = "INSERT INTO PUESTO_CONTROL_SUP_PRODUCTOS(CODIGO_SEDE, NUMERO_CSTI, CODIGO_PRODUCTO, CANTIDAD_PRODUCTO, PDA, FICHA_ID, SECUENCIAL ) values(@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7 )"
            Dim v() As String
            Dim param As SqlCeParameter
            param = New SqlCeParameter("@Param1", SqlDbType.NVarChar)
            cmd.Parameters.Add(param)
            param = New SqlCeParameter("@Param2", SqlDbType.NVarChar)
            cmd.Parameters.Add(param)
            param = New SqlCeParameter("@Param3", SqlDbType.Int)
            cmd.Parameters.Add(param)
            param = New SqlCeParameter("@Param4", SqlDbType.Int)
            cmd.Parameters.Add(param)
            param = New SqlCeParameter("@Param5", SqlDbType.NVarChar)
            cmd.Parameters.Add(param)
            param = New SqlCeParameter("@Param6", SqlDbType.Int)
            cmd.Parameters.Add(param)
            param = New SqlCeParameter("@Param7", SqlDbType.Int)
            cmd.Parameters.Add(param)
            connection.Open()
            For i As Integer = 0 To tablaProd.Rows.Count - 1
                cmd.Prepare()
                ' Column 0 is split on hyphens, and the piece after the first hyphen is the
                ' product code, so "MAIZ-104" gives 104. Text with no hyphen has no v(1), and the
                ' resulting index error goes to the Catch.
                v = Split(tablaProd.Rows(i).Item(0).ToString.Trim, "-")
                cmd.Parameters("@Param1").Value = TextBoxCodSede.Text
                cmd.Parameters("@Param2").Value = TextBoxCSTI.Text
                cmd.Parameters("@Param3").Value = v(1)
                ' Column 2 holds the quantity as text, which is converted to Int when the row is
                ' written.
                cmd.Parameters("@Param4").Value = tablaProd.Rows(i).Item(2).ToString
                cmd.Parameters("@Param5").Value = "1"
                ' Val gives 0 for a ficha box that is empty or does not start with a number.
                cmd.Parameters("@Param6").Value = Val(TextBoxNFicha.Text)
                ' SECUENCIAL counts rows from 1 in tablaProd order, so the first product gets 1
                ' and the third gets 3.
                cmd.Parameters("@Param7").Value = i + 1
                cmd.ExecuteNonQuery()
            Next
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            connection.Close()
        End Try

    End Sub


End Class
