' Partial form that loads a control-post record into its controls, either as a blank new record or
' from an existing ficha. cargarDatos fills the department, product and code combos and proposes
' the next FICHA_ID. editarPCI reads one PUESTO_CONTROL_SUP row for nficha and selects each combo
' by the code at the end of its item text. It then loads seals into PC_precinto and products into
' tablaProd. Choosing an origin department or province fills the next combo down. All queries
' share the connection, command and adapter, and each one clears its DataSet's tables before
' filling, so Tables(0) only ever holds the latest result.
Partial Public Class Puesto_Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves the form and shows TransitoGeneral again. A record in CERRADO state leaves at once;
    ''' any other state first asks the user to confirm that unsaved changes will be lost.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Both branches run the same steps: reload TransitoGeneral, reset the caption, clear this
        ' form and the seal table, then hide.
        If TextBoxEstado.Text = "CERRADO" Then
            TransitoGeneral.Show()
            TransitoGeneral.cargar()
            Me.Text = "Puesto de Control"
            Call limpiar()
            PC_precinto.tablaPrecinto.Clear()

            Me.Hide()

        ElseIf MessageBox.Show("LOS REGISTROS MODIFICADOS NO SERÁN GUARDADOS...  " + Chr(13) + Chr(10) + "¿DESEA CONTINUAR?", "?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
            TransitoGeneral.Show()
            TransitoGeneral.cargar()
            Me.Text = "Puesto de Control"
            Call limpiar()
            PC_precinto.tablaPrecinto.Clear()

            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Fills the form from the PUESTO_CONTROL_SUP row whose FICHA_ID equals nficha. Everything is
    ''' inside one Try, so a missing row or a short Login combo text throws, shows the exception,
    ''' and skips the rest of the loading.
    ''' </summary>
    Public Sub editarPCI()
        Try
            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT * FROM PUESTO_CONTROL_SUP WHERE FICHA_ID = @FICHA_ID"
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@FICHA_ID", nficha)
            ' The first-record fields are all read from dtset.Tables(0).Rows(0) before the seal
            ' query below clears and refills dtset. Any new field read must stay above that query.
            dtset.Tables.Clear()
            adapter.Fill(dtset)
            command.Parameters.Clear()

            'Principal----------------------------
            TextBoxNFicha.Text = nficha
            TextBoxEstado.Text = dtset.Tables(0).Rows(0)(28).ToString.Trim
            ' The Login sede text is split by position: the first 3 characters are the code, and
            ' characters from index 4 on are the description. For example, "012 NORTE" gives "012"
            ' and "NORTE".
            TextBoxCodSede.Text = Login.ComboBoxSede.Text.Substring(0, 3)

            TextBoxSedeDesc.Text = Login.ComboBoxSede.Text.Substring(4, Login.ComboBoxSede.Text.Length - 4)
            DateTimePicker1.Value = DateTime.Now
            ' The user text ends in a 4-character code. "ANA PEREZ0456" gives description "ANA
            ' PEREZ" and code "0456".
            TextBoxDescEspe.Text = Login.ComboBoxUsuario.Text.Substring(0, Login.ComboBoxUsuario.Text.Length - 4)
            TextBoxCodEspe.Text = Login.ComboBoxUsuario.Text.Substring(Login.ComboBoxUsuario.Text.Length - 4, 4)

            'Vehiculo'---------------------------
            If dtset.Tables(0).Rows(0)(2).ToString.Trim = "" Then   'CSTI
                ' An empty column 2 is shown as "No"; any other value is shown as "Si" and is
                ' copied into TextBoxCSTI.
                RadioButtonCSTI_No.Checked = True
            Else

                RadioButtonCSTI_SI.Checked = True
            End If

            TextBoxCSTI.Text = dtset.Tables(0).Rows(0)(2).ToString.Trim()
            TextBoxCFumiga.Text = dtset.Tables(0).Rows(0)(12).ToString.Trim()
            ' Only "S" marks the record as having a seal number; otherwise the number box is
            ' emptied.
            If dtset.Tables(0).Rows(0)(13).ToString.Trim = "S" Then
                RadioButtonPre1.Checked = True

                TextBoxNumPrecinto.Text = dtset.Tables(0).Rows(0)(14).ToString.Trim

            Else
                RadioButtonPre2.Checked = True

                TextBoxNumPrecinto.Text = ""
            End If

            'Transportista------------------------------
            codigoProductor.Text = dtset.Tables(0).Rows(0)(15).ToString.Trim
            TextBoxProductor.Text = dtset.Tables(0).Rows(0)(33).ToString.Trim
            TextBoxTransportista.Text = dtset.Tables(0).Rows(0)(17).ToString.Trim
            TextBoxTransDNI.Text = dtset.Tables(0).Rows(0)(18).ToString.Trim
            TextBoxNumLicencia.Text = dtset.Tables(0).Rows(0)(19).ToString.Trim
            TextBoxPlaca1.Text = dtset.Tables(0).Rows(0)(23).ToString.Trim
            TextBoxPlaca2.Text = dtset.Tables(0).Rows(0)(24).ToString.Trim
            TextBoxObserv.Text = dtset.Tables(0).Rows(0)(25).ToString.Trim

            'Animales ----------------------------------
            TextBoxBovHem.Text = dtset.Tables(0).Rows(0)(34).ToString.Trim
            TextBoxBovMac.Text = dtset.Tables(0).Rows(0)(35).ToString.Trim
            TextBoxEquHem.Text = dtset.Tables(0).Rows(0)(48).ToString.Trim
            TextBoxEquMac.Text = dtset.Tables(0).Rows(0)(36).ToString.Trim
            TextBoxOviHem.Text = dtset.Tables(0).Rows(0)(37).ToString.Trim
            TextBoxOviMac.Text = dtset.Tables(0).Rows(0)(38).ToString.Trim
            TextBoxCapHem.Text = dtset.Tables(0).Rows(0)(39).ToString.Trim
            TextBoxCapMac.Text = dtset.Tables(0).Rows(0)(40).ToString.Trim
            TextBoxPorHem.Text = dtset.Tables(0).Rows(0)(41).ToString.Trim
            TextBoxPorMac.Text = dtset.Tables(0).Rows(0)(42).ToString.Trim
            TextBoxCamHem.Text = dtset.Tables(0).Rows(0)(43).ToString.Trim
            TextBoxCamMac.Text = dtset.Tables(0).Rows(0)(44).ToString.Trim
            ' cargo is kept until the end of the method, where it decides between bloquear and
            ' desbloquear.
            cargo = dtset.Tables(0).Rows(0)(3).ToString.Trim
            TextBoxAves.Text = dtset.Tables(0).Rows(0)(45).ToString.Trim


            'bloqueo cerrado
            If dtset.Tables(0).Rows(0)(28).ToString.Trim = "CERRADO" Then
                ' Locking runs before the combos are selected, so the selections below still apply
                ' to a closed record.
                Call bloqueoCerrado()
            End If

            '----------------------------------------------------------------
            For i = 0 To ComboBoxTipoCSTI.Items.Count - 1
                ' Items are built as description, padding, then code, so EndsWith on the stored
                ' code finds the entry. Setting i to Count makes Next end the loop, so only the
                ' first match is taken. An empty stored code matches item 0, because every string
                ' ends with "".
                If ComboBoxTipoCSTI.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(53).ToString.Trim) Then   'TipoCSTI
                    ComboBoxTipoCSTI.SelectedIndex = i
                    i = ComboBoxTipoCSTI.Items.Count
                End If
            Next

            For i = 0 To ComboBoxTipoTrans.Items.Count - 1
                If ComboBoxTipoTrans.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(16).ToString.Trim) Then
                    ComboBoxTipoTrans.SelectedIndex = i
                    i = ComboBoxTipoTrans.Items.Count
                End If
            Next

            For i = 0 To ComboBoxUso.Items.Count - 1
                If ComboBoxUso.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(11).ToString.Trim) Then
                    ComboBoxUso.SelectedIndex = i
                    i = ComboBoxUso.Items.Count
                End If
            Next

            For i = 0 To ComboBoxConclu.Items.Count - 1
                ' The first match wins. A stored "FAVORABLE" also matches the end of
                ' "DESFAVORABLE", but index 0 is found first; "DESFAVORABLE" only matches index 1.
                If ComboBoxConclu.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(46).ToString.Trim) Then
                    ComboBoxConclu.SelectedIndex = i
                    i = ComboBoxConclu.Items.Count
                End If
            Next
            ' These items carry no code suffix, so the stored value is compared against the start
            ' of the text instead.
            For i = 0 To ComboBoxMedSanit.Items.Count - 1
                If ComboBoxMedSanit.Items(i).ToString.StartsWith(dtset.Tables(0).Rows(0)(47).ToString.Trim) Then
                    ComboBoxMedSanit.SelectedIndex = i
                    i = ComboBoxMedSanit.Items.Count
                End If
            Next

            For i = 0 To ComboBoxDptoDestino.Items.Count - 1
                If ComboBoxDptoDestino.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(7).ToString) Then

                    ComboBoxDptoDestino.SelectedIndex = i
                    i = ComboBoxDptoDestino.Items.Count
                End If
            Next


            ' Setting SelectedIndex here runs the department handler at once, which refills
            ' ComboBoxProvOrigen. Department must therefore be chosen before province, and
            ' province before district. Those handlers fill dtset2, so the record row in dtset
            ' stays readable for the next two loops.
            For i = 0 To ComboBoxDptoOrigen.Items.Count - 1
                If ComboBoxDptoOrigen.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(4).ToString.Trim) Then

                    ComboBoxDptoOrigen.SelectedIndex = i
                    i = ComboBoxDptoOrigen.Items.Count
                End If
            Next

            For i = 0 To ComboBoxProvOrigen.Items.Count - 1
                If ComboBoxProvOrigen.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(5).ToString.Trim) Then
                    ComboBoxProvOrigen.SelectedIndex = i
                    i = ComboBoxProvOrigen.Items.Count
                End If
            Next

            For i = 0 To ComboBoxDistOrigen.Items.Count - 1
                If ComboBoxDistOrigen.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(6).ToString.Trim) Then

                    ComboBoxDistOrigen.SelectedIndex = i
                    i = ComboBoxDistOrigen.Items.Count
                End If
            Next

            For i = 0 To ComboBoxProvDestino.Items.Count - 1
                If ComboBoxProvDestino.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(8).ToString.Trim) Then
                    ComboBoxProvDestino.SelectedIndex = i
                    i = ComboBoxProvDestino.Items.Count
                End If
            Next

            For i = 0 To ComboBoxDistDestino.Items.Count - 1
                If ComboBoxDistDestino.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0)(9).ToString.Trim) Then
                    ComboBoxDistDestino.SelectedIndex = i
                    i = ComboBoxDistDestino.Items.Count
                End If
            Next
            'precinto
            Try
                ' Seals live in their own table, one row per seal. Each PRECINTO/ID pair is
                ' appended to PC_precinto's tablaPrecinto.
                command.CommandText = "SELECT PRECINTO,ID FROM PUESTO_CONTROL_SUP_PRECINTO WHERE FICHA_ID = @FICHA_ID"
                command.Parameters.Clear()
                command.Parameters.AddWithValue("@FICHA_ID", nficha)
                dtset.Tables.Clear()
                adapter.Fill(dtset)
                command.Parameters.Clear()
                If dtset.Tables(0).Rows.Count > 0 Then
                    For i = 0 To dtset.Tables(0).Rows.Count - 1
                        ' These three calls run once per seal row, before each row is added.
                        PC_precinto.Show()
                        PC_precinto.Hide()
                        PC_precinto.cargar()
                        PC_precinto.tablaPrecinto.Rows.Add(dtset.Tables(0).Rows(i)(0), dtset.Tables(0).Rows(i)(1))
                        PC_precinto.TextBoxPrecinto.Enabled = True
                    Next
                Else
                    ' NO HAY DATOS DE PRECINTO
                    TextBoxNumPrecinto.Text = ""
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            'PRODUCTOS
            Try
                ' Products are only loaded when the second TipoCSTI item ("Producto ... P") was
                ' selected above. For any other type, tablaProd keeps whatever it already holds.
                If ComboBoxTipoCSTI.SelectedIndex = 1 Then
                    command.CommandText = "SELECT  PR.CODIGO_PRODUCTO, OG.NOMB_CORT_PRO, OG.UNID_MEDI_PRO, PR.CANTIDAD_PRODUCTO FROM PRODUCTOS_ORIGEN_ANIMAL AS OG, PUESTO_CONTROL_SUP_PRODUCTOS AS PR  WHERE PR.FICHA_ID = @FICHA_ID AND PR.CODIGO_PRODUCTO = OG.CODI_PROD_PRO"
                    command.Parameters.Clear()
                    command.Parameters.AddWithValue("@FICHA_ID", TextBoxNFicha.Text)
                    dtset.Tables.Clear()
                    adapter.Fill(dtset)
                    command.Parameters.Clear()
                    tablaProd.Clear()
                    If dtset.Tables(0).Rows.Count > 0 Then
                        For i = 0 To dtset.Tables(0).Rows.Count - 1
                            ' The first column rebuilds the product label as name, spaces, then
                            ' "-code-unit", the same parts used for ComboBoxProd items. The unit
                            ' and quantity fill the "Uni." and "Cant." columns.
                            tablaProd.Rows.Add(dtset.Tables(0).Rows(i)(1).ToString() & "                                 -" & dtset.Tables(0).Rows(i)(0).ToString() & "-" & dtset.Tables(0).Rows(i)(2).ToString(), dtset.Tables(0).Rows(i)(2).ToString(), dtset.Tables(0).Rows(i)(3).ToString())
                        Next
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            ' Only the exact value "SI" from column 3 calls bloquear; anything else, including
            ' empty, calls desbloquear.
            If cargo = "SI" Then
                Call bloquear()
            Else
                Call desbloquear()
            End If

            ButtonAgregarProd.Text = "Agregar"
            ButtonEliminarProd.Enabled = True
            ButtonEditarProd.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Prepares the form for a new record. It clears the shared fields, fills the lookup combos,
    ''' stamps sede, user, control post and current time, and proposes the next ficha number. The
    ''' department query sits outside the Try, so a failure there reaches the caller instead of a
    ''' message box.
    ''' </summary>
    Public Sub cargarDatos()
        Sede_CSTI = ""
        tipo_docu_prop = ""
        nume_docu_prop = ""
        cargo = ""

        ButtonAgregarProd.Text = "Agregar"
        connection.ConnectionString = coneccionPDA
        command.Connection = connection
        adapter.SelectCommand = command
        command.CommandText = "SELECT * FROM TDEPARTAMENTOS "
        dtset.Tables.Clear()
        adapter.Fill(dtset)
        ComboBoxDptoOrigen.Items.Clear()
        For i = 0 To dtset.Tables(0).Rows.Count - 1
            ' Each department item is name, padding, then code. The combo handlers take the last
            ' two characters of the trimmed text as the code, and editarPCI matches on the same
            ' ending.
            ComboBoxDptoOrigen.Items.Add(dtset.Tables(0).Rows(i)(1) + "                                               " + dtset.Tables(0).Rows(i)(0))
        Next
        ComboBoxDptoDestino.Items.Clear()
        For i = 0 To dtset.Tables(0).Rows.Count - 1
            ComboBoxDptoDestino.Items.Add(dtset.Tables(0).Rows(i)(1) + "                                               " + dtset.Tables(0).Rows(i)(0))
        Next

        Try
            command.CommandText = "SELECT CODI_PROD_PRO,NOMB_CORT_PRO, UNID_MEDI_PRO FROM PRODUCTOS_ORIGEN_ANIMAL"
            dtset.Tables.Clear()
            adapter.Fill(dtset)
            ComboBoxProd.Items.Clear()
            For i = 0 To dtset.Tables(0).Rows.Count - 1
                ' Product items end in "-code-unit", so the code and unit can be read back from
                ' the text.
                ComboBoxProd.Items.Add(dtset.Tables(0).Rows(i)(1) + "                                               -" + dtset.Tables(0).Rows(i)(0).ToString + "-" + dtset.Tables(0).Rows(i)(2).ToString)


            Next

            ' The fixed combos hold a label and a one-letter code at the end, which editarPCI
            ' matches with EndsWith. Index order matters: editarPCI treats TipoCSTI index 1 as
            ' "Producto".
            ComboBoxTipoCSTI.Items.Add("Animal                                                                                A")
            ComboBoxTipoCSTI.Items.Add("Producto                                                                            P")
            ComboBoxTipoCSTI.SelectedIndex = -1
            ComboBoxTipoTrans.Items.Add("Arreo / Tren                                                                            R")
            ComboBoxTipoTrans.Items.Add("Camión                                                                                   C")
            ComboBoxTipoTrans.Items.Add("Camioneta                                                                              A")
            ComboBoxTipoTrans.Items.Add("Motonave                                                                               M")
            ComboBoxTipoTrans.Items.Add("Furgón                                                                                     F")
            ComboBoxTipoTrans.Items.Add("Avión                                                                                       V")
            ComboBoxTipoTrans.Items.Add("Otro                                                                                         O")

            ComboBoxConclu.Items.Add("FAVORABLE")
            ComboBoxConclu.Items.Add("DESFAVORABLE")

            ComboBoxMedSanit.Items.Add("COMISO")
            ComboBoxMedSanit.Items.Add("RETORNO")
            ComboBoxMedSanit.Items.Add("INMOVILIZACION")

            ComboBoxUso.Items.Add("Engorde                                                                                                E")
            ComboBoxUso.Items.Add("Reproducción                                                                                      R")
            ComboBoxUso.Items.Add("Beneficio                                                                                              B")
            ComboBoxUso.Items.Add("Exhibición                                                                                             F")
            ComboBoxUso.Items.Add("Comercio                                                                                             O")
            ComboBoxUso.Items.Add("Consumo                                                                                             C")
            ComboBoxUso.Items.Add("Otros                                                                                                     T")
            TextBoxEstado.Text = "ABIERTO"
            TextBoxCodSede.Text = Login.ComboBoxSede.Text.Substring(0, 3).Trim
            TextBoxSedeDesc.Text = Login.ComboBoxSede.Text.Substring(4, Login.ComboBoxSede.Text.Length - 4).Trim
            DateTimePicker1.Value = DateTime.Now
            TextBoxDescEspe.Text = Login.ComboBoxUsuario.Text.Substring(0, Login.ComboBoxUsuario.Text.Length - 4).Trim
            TextBoxCodEspe.Text = Login.ComboBoxUsuario.Text.Substring(Login.ComboBoxUsuario.Text.Length - 4, 4).Trim
            TextBoxObserv.Enabled = True
            ' The control post text drops its last 2 characters, then is trimmed.
            TextBoxPControl.Text = Login.ComboBoxPC.Text.Substring(0, Login.ComboBoxPC.Text.Length - 2).Trim

            'Jalando ID maximo de registro
            command.CommandText = "SELECT MAX(FICHA_ID) FROM PUESTO_CONTROL_SUP "
            ' The proposed number is the current maximum plus one. A maximum of 57 gives ficha 58.
            dtset.Tables.Clear()
            adapter.Fill(dtset)
            'agregando _id al nuevo registro
            TextBoxNFicha.Text = (Val(dtset.Tables(0).Rows(0)(0).ToString) + 1).ToString

            ' The grid style is keyed by the name "tablaProd". The column widths are looked up by
            ' the column names that the Load handler gives tablaProd.
            Dim aTableStyle As New DataGridTableStyle()
            aTableStyle.MappingName = "tablaProd"
            ' Clear any previous TableStyles in the GridTableStylesCollection of the Datagrid
            DataGrid1.TableStyles.Clear()
            ' Add the new TableStyle to the GridTableStylesCollection.
            DataGrid1.TableStyles.Add(aTableStyle)
            ' Set the Width properties of the column styles in aTableStyle.
            DataGrid1.TableStyles("tablaProd").GridColumnStyles("Producto").Width = 110

            DataGrid1.TableStyles("tablaProd").GridColumnStyles("Uni.").Width = 35
            DataGrid1.TableStyles("tablaProd").GridColumnStyles("Cant.").Width = 60

            Call desBloqueoCerrado()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Defines tablaProd's three columns and binds the grid to it. The column names here are the
    ''' keys used for widths in cargarDatos and for the rows added in editarPCI.
    ''' </summary>
    Private Sub Puesto_Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tablaProd.Columns.Add("Producto")
        tablaProd.Columns.Add("Uni.")
        tablaProd.Columns.Add("Cant.")

        DataGrid1.DataSource = tablaProd
    End Sub
#Region "combo"
    ''' <summary>
    ''' Refills the origin provinces for the chosen department. It uses dtset2 so that it can run
    ''' during editarPCI without clearing that method's record data in dtset.
    ''' </summary>
    Private Sub ComboBoxDptoOrigen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDptoOrigen.SelectedIndexChanged
        Try
            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT CODI_PROV_TPR, NOMB_PROV_TPR  FROM TPROVINCIAS WHERE CODI_DEPA_DPT = @CODI_DEPA_DPT"
            command.Parameters.Clear()
            ' The department code is the last two characters of the trimmed item text. "LIMA
            ' 15" gives "15". Text shorter than two characters throws, and the exception is shown.
            command.Parameters.AddWithValue("@CODI_DEPA_DPT", ComboBoxDptoOrigen.Text.Trim.Substring(ComboBoxDptoOrigen.Text.Trim.Length - 2, 2))
            dtset2.Tables.Clear()
            adapter.Fill(dtset2)
            command.Parameters.Clear()
            ComboBoxProvOrigen.Items.Clear()
            For i = 0 To dtset2.Tables(0).Rows.Count - 1

                ComboBoxProvOrigen.Items.Add(dtset2.Tables(0).Rows(i)(1) + "                                               " + dtset2.Tables(0).Rows(i)(0))

            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the origin districts. A district code is only unique within its department and
    ''' province, so both codes are taken from the ends of the two origin combos.
    ''' </summary>
    Private Sub ComboBoxProvOrigen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxProvOrigen.SelectedIndexChanged
        Try

            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.CommandText = "SELECT CODI_DIST_TDI, NOMB_DIST_TDI  FROM TDISTRITOS WHERE CODI_DEPA_DPT = @CODI_DEPA_DPT AND CODI_PROV_TPR = @CODI_PROV_TPR"
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@CODI_DEPA_DPT", ComboBoxDptoOrigen.Text.Trim.Substring(ComboBoxDptoOrigen.Text.Trim.Length - 2, 2))
            command.Parameters.AddWithValue("@CODI_PROV_TPR", ComboBoxProvOrigen.Text.Trim.Substring(ComboBoxProvOrigen.Text.Trim.Length - 2, 2))
            dtset2.Tables.Clear()
            adapter.Fill(dtset2)
            command.Parameters.Clear()
            ComboBoxDistOrigen.Items.Clear()
            For i = 0 To dtset2.Tables(0).Rows.Count - 1

                ComboBoxDistOrigen.Items.Add(dtset2.Tables(0).Rows(i)(1) + "                                                     " + dtset2.Tables(0).Rows(i)(0))

            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
#End Region

End Class
