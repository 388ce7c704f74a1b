' Holds the event handlers and helpers of the control-post form. They switch to the seal form,
' open another form, and pick the animal or product tab from the CSTI type. They also clear or
' lock the fields and stamp the record as closed. One button writes a row to the local SQL CE
' database, then takes a camera photo and decodes a QR code from it into the CSTI box. State
' shared with the rest of the class includes the connection, its connection string coneccionPDA,
' the photo counter contaFoto and tablaProd.
Imports System.Data.SqlServerCe
Imports System.Data
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data

Imports Microsoft.WindowsMobile.Forms ' Importamos Dialogo de capturar Video Recursos SmartDeviceProject1 tienes que hacerle referencia
Imports Microsoft.WindowsMobile
Imports Microsoft.WindowsMobile.Status

Partial Public Class Puesto_Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the seal form and calls its cargar before enabling its seal box. This form is hidden
    ''' rather than closed, so its field values survive until it is shown again.
    ''' </summary>
    Private Sub ButtonPrecinto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrecinto.Click
        PC_precinto.Show()
        PC_precinto.cargar()
        PC_precinto.TextBoxPrecinto.Enabled = True
        Me.Hide()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opens A_Destru on top without hiding this form, so both stay loaded.
        A_Destru.Show()
    End Sub

    Private Sub ComboBoxTipoCSTI_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoCSTI.SelectedIndexChanged
        ' The tab choice depends on the last character of the trimmed type text. "A" titles the
        ' animal counts tab, and anything else titles the product tab; the other tab loses its
        ' title. The TabControl shows a page when its tab is chosen. If the text is empty or
        ' blank, Length - 1 is -1 and Substring throws.
        If ComboBoxTipoCSTI.Text.Trim.Substring(ComboBoxTipoCSTI.Text.Trim.Length - 1, 1) Like "A" Then
            TabPage5.Text = "Animal"
            TabPage6.Hide()
            TabPage6.Text = ""
        Else
            TabPage5.Hide()
            TabPage5.Text = ""
            TabPage6.Text = "Producto"
        End If
    End Sub

    ''' <summary>
    ''' Resets the form for a new record. Combo boxes lose their whole item lists, not just the
    ''' selection, so they must be filled again before the next entry. The transport fields lose
    ''' their white-highlighted state and the two required-field labels are hidden. Everything sits
    ''' in one Try, so a throw in any step skips all later resets and shows the full exception text.
    ''' </summary>
    Public Sub limpiar()
        Try
            ComboBoxTipoCSTI.Items.Clear()
            TextBoxCSTI.Text = ""
            ComboBoxDptoOrigen.Items.Clear()
            ComboBoxProvOrigen.Items.Clear()
            ComboBoxDistOrigen.Items.Clear()
            ComboBoxUso.Items.Clear()
            ComboBoxDptoDestino.Items.Clear()
            ComboBoxProvDestino.Items.Clear()
            ComboBoxDistDestino.Items.Clear()
            TextBoxCFumiga.Text = ""
            TextBoxNumPrecinto.Text = ""
            TextBoxProductor.Text = ""
            ComboBoxTipoTrans.Items.Clear()
            TextBoxTransportista.Text = ""
            TextBoxTransDNI.Text = ""
            TextBoxNumLicencia.Text = ""
            TextBoxPlaca1.Text = ""
            TextBoxPlaca2.Text = ""
            TextBoxObserv.Text = ""
            ComboBoxConclu.Items.Clear()
            ComboBoxMedSanit.Items.Clear()
            TextBoxBovHem.Text = ""
            TextBoxBovMac.Text = ""
            TextBoxEquHem.Text = ""
            TextBoxEquMac.Text = ""
            TextBoxOviHem.Text = ""
            TextBoxOviMac.Text = ""
            TextBoxCapHem.Text = ""
            TextBoxCapMac.Text = ""
            TextBoxPorHem.Text = ""
            TextBoxPorMac.Text = ""
            TextBoxCamHem.Text = ""
            TextBoxCamMac.Text = ""
            TextBoxAves.Text = ""
            LabelCSTIResultado.Text = ""
            tablaProd.Clear()
            ' Returns the tab control to its first page so the next record starts there.
            TabControl1.SelectedIndex = 0
            TextBoxCanPro.Text = ""
            ComboBoxTipoTrans.BackColor = Color.White
            TextBoxTransportista.BackColor = Color.White
            TextBoxTransDNI.BackColor = Color.White
            TextBoxNumLicencia.BackColor = Color.White
            TextBoxPlaca1.BackColor = Color.White
            LblObliga.Visible = False
            LblObliga1.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub ComboBoxConclu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConclu.SelectedIndexChanged
        ' Only conclusion index 1 enables the sanitary-measure combo. Any other index, including
        ' -1 when nothing is selected, disables it but leaves its selected value in place.
        If ComboBoxConclu.SelectedIndex = 1 Then
            ComboBoxMedSanit.Enabled = True
        Else
            ComboBoxMedSanit.Enabled = False
        End If
    End Sub

    Private Sub ButtonCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCerrar.Click

        ' Only the state text changes here. The inputs stay editable until bloqueoCerrado is
        ' called.
        TextBoxEstado.Text = "CERRADO"

    End Sub

    ''' <summary>
    ''' Runs two independent steps. The first inserts a row into the products table. The second
    ''' captures a photo and reads a QR code from it into the CSTI box. A failed insert is reported
    ''' and then falls through, so it never stops the camera step.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            'REGISTRAR COD SEDE
            connection.ConnectionString = coneccionPDA
            Dim CommandCE As SqlCeCommand = connection.CreateCommand()

            CommandCE.CommandText = "INSERT INTO PUESTO_CONTROL_SUP_PRODUCTOS(CODIGO_SEDE, NUMERO_CSTI, CODIGO_PRODUCTO, CANTIDAD_PRODUCTO, PDA, FICHA_ID, SECUENCIAL ) values(@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7 )"

            Dim parametroCE As SqlCeParameter

            ' The parameters are declared with their types before Prepare. The connection is
            ' opened first because Prepare needs an open connection.
            parametroCE = New SqlCeParameter("@Param1", SqlDbType.NVarChar)
            CommandCE.Parameters.Add(parametroCE)
            parametroCE = New SqlCeParameter("@Param2", SqlDbType.NVarChar)
            CommandCE.Parameters.Add(parametroCE)
            parametroCE = New SqlCeParameter("@Param3", SqlDbType.Int)
            CommandCE.Parameters.Add(parametroCE)
            parametroCE = New SqlCeParameter("@Param4", SqlDbType.Int)
            CommandCE.Parameters.Add(parametroCE)
            parametroCE = New SqlCeParameter("@Param5", SqlDbType.NVarChar)
            CommandCE.Parameters.Add(parametroCE)
            parametroCE = New SqlCeParameter("@Param6", SqlDbType.Int)
            CommandCE.Parameters.Add(parametroCE)
            parametroCE = New SqlCeParameter("@Param7", SqlDbType.Int)
            CommandCE.Parameters.Add(parametroCE)

            connection.Open()
            CommandCE.Prepare()

            ' Only CODIGO_SEDE gets a value, "A". Every other column is written as NULL, so if the
            ' table rejects NULL in any of them, ExecuteNonQuery throws into the catch below.
            CommandCE.Parameters("@Param1").Value = "A"
            CommandCE.Parameters("@Param2").Value = DBNull.Value
            CommandCE.Parameters("@Param3").Value = DBNull.Value
            CommandCE.Parameters("@Param4").Value = DBNull.Value
            CommandCE.Parameters("@Param5").Value = DBNull.Value
            CommandCE.Parameters("@Param6").Value = DBNull.Value
            CommandCE.Parameters("@Param7").Value = DBNull.Value

            CommandCE.ExecuteNonQuery()
            connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ' Closing here as well keeps the connection closed for the next click, which reassigns
            ' its connection string.
            connection.Close()
        End Try

        ' The wait cursor is set only after the database step. Both the early no-camera return and
        ' the normal end put it back to Default.
        Cursor.Current = Cursors.WaitCursor

        ' CAMARA
        Dim nombreFoto As String = "qrpda" & contaFoto.ToString & ".jpg"
        ' Verificamos Camara
        Dim tieneCamara As Boolean = SystemState.CameraPresent
        ' Without a camera the handler returns before contaFoto advances, so the same file name is
        ' offered next time.
        If Not tieneCamara Then
            Cursor.Current = Cursors.Default
            MessageBox.Show("El equipo no tiene cámara")
            Return
        End If
        ' Instanciamos dialogo camara
        Dim dialogoFoto As New CameraCaptureDialog
        ' Asignamos resolucion
        dialogoFoto.Resolution = New System.Drawing.Size(160, 120)
        dialogoFoto.Mode = Microsoft.WindowsMobile.Forms.CameraCaptureMode.Still
        ' The suggested file name comes from the counter; with contaFoto = 3 it is "qrpda3.jpg".
        dialogoFoto.DefaultFileName = nombreFoto

        dialogoFoto.ShowDialog()

        ' The dialog result is not examined, so whatever FileName holds afterwards is what gets
        ' loaded below.
        Dim Foto As String = dialogoFoto.FileName
        MessageBox.Show(Foto)

        ' Leemos Codigo de la foto
        Try
            Dim decoder As New QRCodeDecoder
            ' The photo file is loaded as a Bitmap and wrapped for the QR library, and the decoded
            ' text replaces the CSTI box. A missing file or an unreadable code raises an
            ' exception, which is shown as a message and leaves the box unchanged.
            Dim decodedString As String = decoder.decode(New QRCodeBitmapImage(New Bitmap(Foto)))
            Me.TextBoxCSTI.Text = decodedString
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The counter advances once per capture attempt, decoded or not, so after qrpda3.jpg the
        ' next suggested name is qrpda4.jpg.
        contaFoto = contaFoto + 1
        Beep()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Digits and control characters such as backspace pass through, and any other key is swallowed
    ''' with a beep. Char.IsDigit also accepts decimal digits from other scripts. The handlers below
    ''' apply the same rule to each count box.
    ''' </summary>
    Private Sub TextBoxBovHem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBovHem.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxBovMac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBovMac.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxEquHem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEquHem.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxEquMac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxEquMac.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxOviHem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxOviHem.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxCapHem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCapHem.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxOviMac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxOviMac.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxCapMac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCapMac.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxPorHem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxPorHem.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxPorMac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxPorMac.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxCamHem_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCamHem.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxCamMac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCamMac.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TextBoxAves_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAves.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' The product quantity box uses the same digit filter. The filter does not stop the box from
    ''' being empty, so code that converts it must handle "".
    ''' </summary>
    Private Sub TextBoxCanPro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCanPro.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' The driver's document number is limited to digits the same way, so letters typed there are
    ''' rejected with a beep.
    ''' </summary>
    Private Sub TextBoxTransDNI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxTransDNI.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Locks the record once it is closed, disabling the date, the CSTI choices and search, the
    ''' photo button, the conclusion and sanitary combos, the seal options and the menu item. The
    ''' observation and CSTI boxes are made read-only instead, so their text can still be selected.
    ''' </summary>
    Public Sub bloqueoCerrado()
        DateTimePicker1.Enabled = False
        RadioButtonCSTI_No.Enabled = False
        RadioButtonCSTI_SI.Enabled = False
        ComboBoxTipoCSTI.Enabled = False
        ButtonBuscarCSTI.Enabled = False
        Button5.Enabled = False
        ComboBoxConclu.Enabled = False
        ComboBoxMedSanit.Enabled = False
        TextBoxObserv.ReadOnly = True
        TextBoxCSTI.ReadOnly = True
        RadioButtonPre1.Enabled = False
        RadioButtonPre2.Enabled = False
        MenuItem1.Enabled = False
    End Sub

    ''' <summary>
    ''' Reverses bloqueoCerrado except for ComboBoxMedSanit, which stays disabled. It is enabled
    ''' again only by the conclusion handler when the selection changes to index 1. Changing Enabled
    ''' raises no SelectedIndexChanged, so a conclusion already at index 1 leaves the sanitary combo
    ''' disabled until the user picks again.
    ''' </summary>
    Public Sub desBloqueoCerrado()
        DateTimePicker1.Enabled = True
        RadioButtonCSTI_No.Enabled = True
        RadioButtonCSTI_SI.Enabled = True
        ComboBoxTipoCSTI.Enabled = True
        ButtonBuscarCSTI.Enabled = True
        Button5.Enabled = True
        ComboBoxConclu.Enabled = True
        TextBoxObserv.ReadOnly = False
        TextBoxCSTI.ReadOnly = False
        RadioButtonPre1.Enabled = True
        RadioButtonPre2.Enabled = True
        MenuItem1.Enabled = True
    End Sub

End Class
