' Partial form class for a control-post record: it looks up a CSTI number, copies that transit's
' data into the form, and keeps an in-memory product list (tablaProd, shown in DataGrid1) that can
' be added to, edited and deleted. Every database call goes through the shared command,
' connection, adapter and the dtset/dtset3 data sets, so each handler clears the parameters before
' it builds its query. Choosing the CSTI "yes" or "no" radio button locks or unlocks the entry
' fields through bloquear and desbloquear, and the "no" path also marks the required transport
' fields with obligatorios. Editing a product is a two-step order of calls: the Edit button
' remembers the row in nRow and switches the Add button to "Guardar", and the next Add click
' writes back into that row.
Partial Public Class Puesto_Control
    Inherits System.Windows.Forms.Form

    'Aquí se eliminan los detalles
    Public Sub eliminarProductos()

        ' Deletes every stored product line for the ficha number typed in TextBoxNFicha. Unlike
        ' the delete button below, it does not set the connection string or command.Connection, so
        ' it runs on whatever the earlier handlers left on the shared objects. On failure it shows
        ' the exception and closes the connection.
        Try
            command.Parameters.Clear()
            command.CommandText = "DELETE FROM PUESTO_CONTROL_SUP_PRODUCTOS WHERE FICHA_ID = @ficha"
            command.Parameters.AddWithValue("@ficha", TextBoxNFicha.Text)
            connection.Open()
            command.ExecuteNonQuery()
            command.Parameters.Clear()
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Adds or overwrites a product line. The combo text has the shape name-code-unit, the same
    ''' shape the CSTI product load builds.
    ''' </summary>
    Private Sub ButtonAgregarProd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAgregarProd.Click
        Dim Split() As String
        If ComboBoxProd.Text = "" Then
            MessageBox.Show("Seleccione un Producto")
            Return
        End If
        Try
            ' For "LECHE   -12-KG", Split gives "LECHE   ", "12" and "KG", so index 2 is the unit.
            ' Text with fewer than two "-" makes Split(2) throw, and the Catch shows that error.
            Split = Microsoft.VisualBasic.Split(ComboBoxProd.Text, "-")
            ' "Guardar" is the caption the Edit handler sets. In that mode the row saved in nRow
            ' is overwritten instead of a new row being added, and the edit and delete buttons
            ' disabled by Edit are turned back on.
            If ButtonAgregarProd.Text = "Guardar" Then
                ButtonEliminarProd.Enabled = True
                ButtonEditarProd.Enabled = True
                tablaProd.Rows(nRow).Item(0) = ComboBoxProd.Text
                tablaProd.Rows(nRow).Item(1) = Split(2)
                tablaProd.Rows(nRow).Item(2) = TextBoxCanPro.Text
                ButtonAgregarProd.Text = "Agregar"
            Else
                tablaProd.Rows.Add(ComboBoxProd.Text, Split(2), TextBoxCanPro.Text)
            End If
            ' Clears the product and quantity so the next line starts empty. The quantity is
            ' stored as typed, with no check.
            ComboBoxProd.SelectedIndex = -1
            TextBoxCanPro.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub ButtonEditarProd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEditarProd.Click
        ' Position is -1 when the grid has no current row, for example when the list is empty.
        If DataGrid1.BindingContext(DataGrid1.DataSource).Position = -1 Then
            MessageBox.Show("Seleccione registro a editar")
            Return
        End If

        Dim variableProd As String
        ' Loads the chosen row's product text and quantity back into the input controls.
        variableProd = tablaProd.Rows(DataGrid1.CurrentRowIndex).Item(0).ToString
        TextBoxCanPro.Text = tablaProd.Rows(DataGrid1.CurrentRowIndex).Item(2).ToString
        For i = 0 To ComboBoxProd.Items.Count - 1
            ' Matches on the stored text from its first "-": the whole code and the unit, such as
            ' "-12-KG", so "-112-KG" does not match it.
            If ComboBoxProd.Items(i).ToString.EndsWith(variableProd.Substring(variableProd.IndexOf("-"))) Then
                ComboBoxProd.SelectedIndex = i
                ' Setting i to Count ends the loop, because Next raises it past Count - 1. If no
                ' item matches, the combo keeps its earlier selection.
                i = ComboBoxProd.Items.Count
            End If
        Next
        ' Remembers which row "Guardar" must overwrite. Edit and delete stay disabled until then,
        ' so that row cannot be removed or a different row chosen in the meantime.
        nRow = DataGrid1.CurrentRowIndex

        ButtonAgregarProd.Text = "Guardar"
        ButtonEliminarProd.Enabled = False
        ButtonEditarProd.Enabled = False
    End Sub

    Private Sub ButtonEliminarProd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEliminarProd.Click
        If DataGrid1.BindingContext(DataGrid1.DataSource).Position = -1 Then
            MessageBox.Show("Seleccione registro a eliminar")
            Return
        End If
        Dim Split() As String
        Try
            ' Split(1) is the product code from the name-code-unit text, for example "12" in
            ' "LECHE   -12-KG".
            Split = Microsoft.VisualBasic.Split(tablaProd.Rows(DataGrid1.CurrentRowIndex).Item(0).ToString, "-")
            connection.ConnectionString = coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.Parameters.Clear()
            ' Deletes by sede, CSTI number and product code, which is a different key from the
            ' FICHA_ID used by eliminarProductos.
            command.CommandText = "DELETE FROM PUESTO_CONTROL_SUP_PRODUCTOS WHERE CODIGO_SEDE=@sede AND NUMERO_CSTI=@csti AND CODIGO_PRODUCTO=@prod"
            command.Parameters.AddWithValue("@sede", TextBoxCodSede.Text)
            command.Parameters.AddWithValue("@csti", TextBoxCSTI.Text)
            command.Parameters.AddWithValue("@prod", Split(1))
            dtset.Tables.Clear()
            ' Fill runs the DELETE through the adapter. A DataAdapter opens a closed connection
            ' and closes it again, and since a DELETE returns no rows, dtset gets no data.
            adapter.Fill(dtset)
            command.Parameters.Clear()
            ' Runs only if the database delete did not throw, because an exception jumps to Catch
            ' first. This keeps the local list from losing a line the database still holds.
            tablaProd.Rows(DataGrid1.CurrentRowIndex).Delete()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' "Yes" path: enables CSTI entry and search, then locks the form fields, which are filled only
    ''' by a lookup. It also removes the red required-field marks that obligatorios sets.
    ''' </summary>
    Private Sub RadioButtonCSTI_SI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCSTI_SI.CheckedChanged
        If RadioButtonCSTI_SI.Checked = True Then
            TextBoxCSTI.Enabled = True
            ButtonBuscarCSTI.Enabled = True

            ' bloquear unchecks RadioButtonCSTI_No. That handler acts only when its button becomes
            ' checked, so this does not run the "no" path.
            bloquear()
            Me.ComboBoxTipoTrans.BackColor = SystemColors.ScrollBar
            TextBoxTransportista.BackColor = Color.White
            TextBoxTransDNI.BackColor = Color.White
            TextBoxNumLicencia.BackColor = Color.White
            TextBoxPlaca1.BackColor = Color.White

            LblObliga.Visible = False
            LblObliga1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' "No" path: the CSTI can't be searched, the result label shows "X", all fields become
    ''' editable, and the required ones are marked red. desbloquear sets this same radio to checked,
    ''' which it already is, so the handler does not run again.
    ''' </summary>
    Private Sub RadioButtonCSTI_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCSTI_No.CheckedChanged
        If RadioButtonCSTI_No.Checked = True Then
            TextBoxCSTI.Enabled = False
            ButtonBuscarCSTI.Enabled = False
            LabelCSTIResultado.Text = "X"
            desbloquear()
            obligatorios()
        End If

    End Sub
    ''' <summary>
    ''' Looks up the CSTI in DEFENSA_TRANSITO and copies the first matching row into the form. Every
    ''' Item index below follows the position of a column in the SELECT list, for example 8 is
    ''' NUMERO_DESINFECCION and 18 is CODI_SEDE_SED, so reordering that list changes what each field
    ''' receives.
    ''' </summary>
    Private Sub ButtonBuscarCSTI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBuscarCSTI.Click
        Try
            connection.ConnectionString = Me.coneccionPDA
            command.Connection = connection
            adapter.SelectCommand = command
            command.Parameters.Clear()
            command.CommandText = "SELECT CODI_DEPA_ORI, CODI_PROV_ORI, CODI_DIST_ORI, FLAG_PROP_TRA, CODI_DEPA_DES, CODI_PROV_DES, CODI_DIST_DES,NOMB_RESP_CER, NUMERO_DESINFECCION, TIPO_TRAN_MOV, NOMB_TRAN_TRA, NUME_TRAN_DNI, NUME_BREV_TRA, NUME_PLAC_TRA, NUME_PLAC_TRA_2,OBSE_CERT_TRA, TIPO_CSTI_TRA, CODI_PROD_PRO, CODI_SEDE_SED, NUME_DOCU_DNI, TIPO_DOCU_DOC FROM DEFENSA_TRANSITO WHERE NUME_CSTI_TRA = @csti"
            command.Parameters.AddWithValue("@csti", TextBoxCSTI.Text)
            dtset.Tables.Clear()
            adapter.Fill(dtset)
            If dtset.Tables(0).Rows.Count > 0 Then
                LabelCSTIResultado.Text = "Ok"
                ' ToString turns a NULL column, such as a missing second plate, into an empty text.
                TextBoxCFumiga.Text = dtset.Tables(0).Rows(0).Item(8).ToString
                TextBoxTransportista.Text = dtset.Tables(0).Rows(0).Item(10).ToString
                TextBoxTransDNI.Text = dtset.Tables(0).Rows(0).Item(11).ToString
                TextBoxNumLicencia.Text = dtset.Tables(0).Rows(0).Item(12).ToString
                TextBoxPlaca1.Text = dtset.Tables(0).Rows(0).Item(13).ToString
                TextBoxPlaca2.Text = dtset.Tables(0).Rows(0).Item(14).ToString
                TextBoxProductor.Text = dtset.Tables(0).Rows(0).Item(7).ToString
                ' These values are reset and then set again from the row. cargo = "SI" records
                ' that the CSTI data was loaded, and "NO" is set when it wasn't found.
                Sede_CSTI = ""
                tipo_docu_prop = ""
                nume_docu_prop = ""

                cargo = "SI"
                Sede_CSTI = dtset.Tables(0).Rows(0).Item(18).ToString
                nume_docu_prop = dtset.Tables(0).Rows(0).Item(19).ToString
                tipo_docu_prop = dtset.Tables(0).Rows(0).Item(20).ToString


                ' Each loop selects the first combo item whose text ends with the stored code.
                ' Destination department, province and district are set in that order, then
                ' origin, then transport type and use. If no item matches, the combo keeps its
                ' earlier selection.
                For i = 0 To ComboBoxDptoDestino.Items.Count - 1
                    If ComboBoxDptoDestino.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(4).ToString) Then
                        ComboBoxDptoDestino.SelectedIndex = i
                        i = ComboBoxDptoDestino.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxProvDestino.Items.Count - 1
                    If ComboBoxProvDestino.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(5).ToString.Trim) Then
                        ComboBoxProvDestino.SelectedIndex = i
                        i = ComboBoxProvDestino.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxDistDestino.Items.Count - 1
                    If ComboBoxDistDestino.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(6).ToString.Trim) Then
                        ComboBoxDistDestino.SelectedIndex = i
                        i = ComboBoxDistDestino.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxDptoOrigen.Items.Count - 1
                    If ComboBoxDptoOrigen.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(0).ToString.Trim) Then
                        ComboBoxDptoOrigen.SelectedIndex = i
                        i = ComboBoxDptoOrigen.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxProvOrigen.Items.Count - 1
                    If ComboBoxProvOrigen.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(1).ToString.Trim) Then
                        ComboBoxProvOrigen.SelectedIndex = i
                        i = ComboBoxProvOrigen.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxDistOrigen.Items.Count - 1
                    If ComboBoxDistOrigen.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(2).ToString.Trim) Then
                        ComboBoxDistOrigen.SelectedIndex = i
                        i = ComboBoxDistOrigen.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxTipoTrans.Items.Count - 1
                    If ComboBoxTipoTrans.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(9).ToString.Trim) Then
                        ComboBoxTipoTrans.SelectedIndex = i
                        i = ComboBoxTipoTrans.Items.Count
                    End If
                Next
                For i = 0 To ComboBoxUso.Items.Count - 1
                    If ComboBoxUso.Items(i).ToString.EndsWith(dtset.Tables(0).Rows(0).Item(3).ToString.Trim) Then
                        ComboBoxUso.SelectedIndex = i
                        i = ComboBoxUso.Items.Count
                    End If
                Next

                ' Choosing the combos above ran their handlers, which clear the shared command's
                ' parameters, so @csti is added again for the seal and product queries.
                command.Parameters.AddWithValue("@csti", TextBoxCSTI.Text)
                command.CommandText = "SELECT NUME_PREC_TRA FROM DEFENSA_PRECINTO WHERE NUME_CSTI_TRA = @csti"
                adapter.SelectCommand = command
                dtset3.Tables.Clear()
                ' dtset3 holds the seal numbers of this CSTI, and the first one is shown on the
                ' form.
                adapter.Fill(dtset3)
                If dtset3.Tables(0).Rows.Count > 0 Then

                    ' Showing and then hiding PC_precinto makes that form load its controls
                    ' without leaving it on screen, before its cargar and cargarDelCSTI are
                    ' called.
                    PC_precinto.Show()
                    PC_precinto.Hide()
                    PC_precinto.cargar()
                    PC_precinto.tablaPrecinto.Clear()
                    PC_precinto.cargarDelCSTI()
                    ' Checking RadioButtonPre1 runs its handler, which enables ButtonPrecinto. In
                    ' the other branch, checking RadioButtonPre2 disables it.
                    Me.RadioButtonPre1.Checked = True
                    TextBoxNumPrecinto.Text = dtset3.Tables(0).Rows(0).Item(0)
                    TextBoxNumPrecinto.Enabled = False
                    PC_precinto.TextBoxPrecinto.Enabled = True
                Else


                    Me.RadioButtonPre2.Checked = True
                    TextBoxNumPrecinto.Text = ""
                    TextBoxNumPrecinto.Enabled = False
                    PC_precinto.ButtonAgregarPre.Enabled = True
                    PC_precinto.ButtonEliminarPre.Enabled = True

                End If

                ' When the first CSTI type is selected, the animal counts are read. Otherwise the
                ' product lines are read. Rows(0) is safe here because the same CSTI just returned
                ' a row above.
                If ComboBoxTipoCSTI.SelectedIndex = 0 Then
                    command.CommandText = "SELECT BOVI_HEMB_TRA, BOVI_MACH_TRA, EQUI_HEMB_TRA, EQUI_MACH_TRA, OVIN_HEMB_TRA, OVIN_MACH_TRA, CAPR_HEMB_TRA, CAPR_MACH_TRA, PORC_HEMB_TRA, PORC_MACH_TRA, CAME_HEMB_TRA, CAME_MACH_TRA, AVES_TOTA_TRA FROM DEFENSA_TRANSITO WHERE NUME_CSTI_TRA = @csti"
                    adapter.SelectCommand = command
                    dtset3.Tables.Clear()
                    adapter.Fill(dtset3)
                    TextBoxBovHem.Text = dtset3.Tables(0).Rows(0).Item(0).ToString
                    TextBoxBovMac.Text = dtset3.Tables(0).Rows(0).Item(1).ToString
                    TextBoxEquHem.Text = dtset3.Tables(0).Rows(0).Item(2).ToString
                    TextBoxEquMac.Text = dtset3.Tables(0).Rows(0).Item(3).ToString
                    TextBoxOviHem.Text = dtset3.Tables(0).Rows(0).Item(4).ToString
                    TextBoxOviMac.Text = dtset3.Tables(0).Rows(0).Item(5).ToString
                    TextBoxCapHem.Text = dtset3.Tables(0).Rows(0).Item(6).ToString
                    TextBoxCapMac.Text = dtset3.Tables(0).Rows(0).Item(7).ToString
                    TextBoxPorHem.Text = dtset3.Tables(0).Rows(0).Item(8).ToString
                    TextBoxPorMac.Text = dtset3.Tables(0).Rows(0).Item(9).ToString
                    TextBoxCamHem.Text = dtset3.Tables(0).Rows(0).Item(10).ToString
                    TextBoxCamMac.Text = dtset3.Tables(0).Rows(0).Item(11).ToString
                    TextBoxAves.Text = dtset3.Tables(0).Rows(0).Item(12).ToString
                    ' Locks the fields again after the counts are filled in, so the loaded data
                    ' stays read-only.
                    bloquear()
                Else
                    ' Joins the transit's products with PRODUCTOS_ORIGEN_ANIMAL by product code,
                    ' using the sede read from the main row. The @csti added above is still in the
                    ' parameter list.
                    command.CommandText = "SELECT  OG.CODI_PROD_PRO, OG.NOMB_CORT_PRO, OG.UNID_MEDI_PRO, PR.CANT_PROD_TRA FROM PRODUCTOS_ORIGEN_ANIMAL AS OG, DEFENSA_TRANSITO_PRODUCTOS AS PR  WHERE PR.CODI_SEDE_SED=@sede AND PR.NUME_CSTI_TRA = @csti AND PR.CODI_PROD_PRO = OG.CODI_PROD_PRO"
                    command.Parameters.AddWithValue("@sede", Me.Sede_CSTI)
                    dtset.Tables.Clear()
                    adapter.Fill(dtset)
                    ' Replaces any lines already in the list with the ones stored for this CSTI.
                    tablaProd.Clear()
                    If dtset.Tables(0).Rows.Count > 0 Then
                        For i = 0 To dtset.Tables(0).Rows.Count - 1
                            ' Builds "name + spaces -code-unit" in the first column. Name "LECHE",
                            ' code "12" and unit "KG" give "LECHE...-12-KG", which the Add, Edit
                            ' and Delete handlers split on "-". A name that itself contains "-"
                            ' would shift those positions.
                            tablaProd.Rows.Add(dtset.Tables(0).Rows(i).Item(1).ToString & "                          -" & dtset.Tables(0).Rows(i).Item(0).ToString & "-" & dtset.Tables(0).Rows(i).Item(2).ToString, dtset.Tables(0).Rows(i).Item(2).ToString, dtset.Tables(0).Rows(i).Item(3).ToString)
                        Next
                    End If
                End If

                MessageBox.Show("Se Cargaron los datos correctamente")

            Else
                ' Not found: the operator must type the data. desbloquear checks
                ' RadioButtonCSTI_No, and if that radio was unchecked its handler also runs,
                ' disabling the CSTI box and the search button.
                LabelCSTIResultado.Text = "X"
                MessageBox.Show("No se encontro CSTI ingrese los datos")
                cargo = "NO"
                obligatorios()
                desbloquear()

            End If
            ' On an exception these two steps are skipped, which is why every handler clears the
            ' parameters before it uses the command.
            command.Parameters.Clear()
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Makes every transit, seal, count and product field editable, and checks the "no CSTI" radio.
    ''' </summary>
    Public Sub desbloquear()

        ComboBoxDptoOrigen.Enabled = True
        ComboBoxProvOrigen.Enabled = True
        ComboBoxDistOrigen.Enabled = True
        ComboBoxUso.Enabled = True

        ComboBoxDptoDestino.Enabled = True
        ComboBoxProvDestino.Enabled = True
        ComboBoxDistDestino.Enabled = True
        TextBoxCFumiga.ReadOnly() = False
        RadioButtonCSTI_No.Checked = True
        TextBoxProductor.ReadOnly() = False

        ComboBoxTipoTrans.Enabled = True
        TextBoxTransportista.ReadOnly() = False
        TextBoxTransDNI.ReadOnly() = False
        TextBoxNumPrecinto.Enabled = True
        TextBoxNumLicencia.ReadOnly() = False
        TextBoxPlaca1.ReadOnly() = False
        TextBoxPlaca2.ReadOnly() = False
        ' bloquear never sets TextBoxObserv, so once it is unlocked here it stays editable even
        ' after the form is locked again.
        TextBoxObserv.ReadOnly = False
        TextBoxBovHem.ReadOnly = False
        TextBoxBovMac.ReadOnly = False
        TextBoxEquHem.ReadOnly = False
        TextBoxEquMac.ReadOnly = False
        TextBoxOviHem.ReadOnly = False
        TextBoxOviMac.ReadOnly = False
        TextBoxCapHem.ReadOnly = False
        TextBoxCapMac.ReadOnly = False
        TextBoxPorHem.ReadOnly = False
        TextBoxPorMac.ReadOnly = False
        TextBoxCamHem.ReadOnly = False
        TextBoxCamMac.ReadOnly = False
        TextBoxAves.ReadOnly = False

        ComboBoxProd.Enabled = True
        TextBoxCanPro.ReadOnly = False
        ButtonAgregarProd.Enabled = True
        ButtonEditarProd.Enabled = True
        ButtonEliminarProd.Enabled = True


    End Sub
    ''' <summary>
    ''' Reverse of desbloquear for the same controls, except TextBoxObserv. It is used when the data
    ''' comes from a CSTI lookup.
    ''' </summary>
    Public Sub bloquear()
        ComboBoxDptoOrigen.Enabled = False
        ComboBoxProvOrigen.Enabled = False
        ComboBoxDistOrigen.Enabled = False

        ComboBoxUso.Enabled = False
        'Destino'
        ComboBoxDptoDestino.Enabled = False
        ComboBoxProvDestino.Enabled = False
        ComboBoxDistDestino.Enabled = False
        TextBoxCFumiga.ReadOnly() = True
        RadioButtonCSTI_No.Checked = False
        TextBoxProductor.ReadOnly() = True
        ComboBoxTipoTrans.Enabled = False
        TextBoxTransportista.ReadOnly() = True
        TextBoxTransDNI.ReadOnly() = True
        TextBoxNumPrecinto.Enabled = False
        TextBoxNumLicencia.ReadOnly() = True
        TextBoxPlaca1.ReadOnly() = True
        TextBoxPlaca2.ReadOnly() = True

        TextBoxBovHem.ReadOnly = True
        TextBoxBovMac.ReadOnly = True
        TextBoxEquHem.ReadOnly = True
        TextBoxEquMac.ReadOnly = True
        TextBoxOviHem.ReadOnly = True
        TextBoxOviMac.ReadOnly = True
        TextBoxCapHem.ReadOnly = True
        TextBoxCapMac.ReadOnly = True
        TextBoxPorHem.ReadOnly = True
        TextBoxPorMac.ReadOnly = True
        TextBoxCamHem.ReadOnly = True
        TextBoxCamMac.ReadOnly = True
        TextBoxAves.ReadOnly = True
        ComboBoxProd.Enabled = False
        TextBoxCanPro.ReadOnly = True
        ButtonAgregarProd.Enabled = False
        ButtonEditarProd.Enabled = False
        ButtonEliminarProd.Enabled = False


    End Sub

    ''' <summary>
    ''' Paints the transport fields that must be filled in red and shows the required-field labels.
    ''' The "yes" radio handler undoes this.
    ''' </summary>
    Public Sub obligatorios()
        ComboBoxTipoTrans.BackColor = Color.Red
        TextBoxTransportista.BackColor = Color.Red
        TextBoxTransDNI.BackColor = Color.Red
        TextBoxNumLicencia.BackColor = Color.Red
        TextBoxPlaca1.BackColor = Color.Red
        LblObliga.Visible = True
        LblObliga1.Visible = True
    End Sub

    ''' <summary>
    ''' With stored seals, the seal number box stays read-only and the seal button is available.
    ''' </summary>
    Private Sub RadioButtonPre1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPre1.CheckedChanged

        If RadioButtonPre1.Checked = True Then
            TextBoxNumPrecinto.Enabled = False
            ButtonPrecinto.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Without seals, both the seal number box and the seal button are disabled.
    ''' </summary>
    Private Sub RadioButtonPre2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPre2.CheckedChanged
        If RadioButtonPre2.Checked = True Then
            TextBoxNumPrecinto.Enabled = False
            ButtonPrecinto.Enabled = False


        End If
    End Sub

    ''' <summary>
    ''' Filters typing in the CSTI box. The result is one uppercase letter followed only by digits,
    ''' so typing "a" then "123" gives "A123".
    ''' </summary>
    Private Sub TextBoxCSTI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCSTI.KeyPress
        Try
            ' The check uses the text length, not the caret position, so the letter rule applies
            ' only while the box is empty.
            If (Len(TextBoxCSTI.Text)) < 1 Then
                ' The first character must be a letter. Lowercase letters are turned to
                ' uppercase. Any other character is swallowed with a beep.
                If Char.IsDigit(e.KeyChar) Then
                    e.Handled = True
                ElseIf Char.IsLower(e.KeyChar) Then
                    ' Inserts the uppercase letter at the caret, replacing any selection. Handled
                    ' stops the original lowercase key from also being added.
                    TextBoxCSTI.SelectedText = Char.ToUpper(e.KeyChar)
                    e.Handled = True
                ElseIf Char.IsControl(e.KeyChar) OrElse Char.IsUpper(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                    Beep()
                End If
            Else
                ' After the first character, only digits and control keys such as Backspace are
                ' accepted. Anything else is dropped without a beep.
                If Char.IsDigit(e.KeyChar) Then
                    e.Handled = False
                ElseIf Char.IsControl(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
