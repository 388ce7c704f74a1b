''' <summary>The record jobs of Puesto_Control and PC_precinto, reached from the list as the program joins them.</summary>
Public Class FichaTests
    ''' <summary>A saved product record, with its CSTI, two seals and one product line.</summary>
    Private Const FichaGuardada As String =
        "INSERT INTO PUESTO_CONTROL_SUP (FICHA_ID, CODI_SEDE_SED, NUME_CSTI_TRA, LUGAR_ORIGEN, DEPARTAMENTO_ORIGEN, PROVINCIA_ORIGEN, DISTRITO_ORIGEN, DEPARTAMENTO_DESTINO, PROVINCIA_DESTINO, DISTRITO_DESTINO, USO_PROPOSITO, CERTIFICADO_FUMIGACION, PRECINTO_SEGURIDAD_FLAG, TIPO_TRANSPORTE, NOMBRE_TRANSPORTISTA, PLACA, FICHA_ESTADO, NOMBRE_PRODUCTOR, BOVINO_HEMBRA, CONCLUSION, OBSERVADO, TIPO_CSTI_TRANSITO) VALUES " &
        "(3, '024', 'P200', 'NO', '21', '07', '02', '15', '01', '42', 'B', 'D-33', 'S', 'A', 'LUIS HUAMAN', 'X3L-452', 'ABIERTO', 'LACTEOS SAC', 4, 'DESFAVORABLE', 'COM', 'P');" &
        "INSERT INTO PUESTO_CONTROL_SUP_PRECINTO VALUES (3, 1, 'S-1', '1', 'NO'), (3, 2, 'S-2', '1', 'NO');" &
        "INSERT INTO PUESTO_CONTROL_SUP_PRODUCTOS VALUES ('024', 'P200', 12, 30, '1', 3, 1);"

    ''' <summary>Opens a new record from the list and fills its choices by hand, with no CSTI.</summary>
    Private Shared Sub NuevaFichaCompleta()
        AbrirNueva()
        With Formas.Puesto_Control
            .ComboBoxTipoCSTI.SelectedIndex = 1
            .RadioButtonCSTI_No.Checked = True
            Elegir(.ComboBoxDptoOrigen, "21")
            Elegir(.ComboBoxProvOrigen, "07")
            Elegir(.ComboBoxDistOrigen, "02")
            Elegir(.ComboBoxDptoDestino, "15")
            Elegir(.ComboBoxProvDestino, "01")
            Elegir(.ComboBoxDistDestino, "42")
            Elegir(.ComboBoxUso, "C")
            Elegir(.ComboBoxTipoTrans, "F")
            Elegir(.ComboBoxConclu, "DESFAVORABLE")
            Elegir(.ComboBoxMedSanit, "RETORNO")
            .TextBoxTransportista.Text = "ana ruiz"
            .TextBoxTransDNI.Text = "4455"
            .TextBoxPlaca1.Text = "abc-123"
        End With
    End Sub

    ''' <summary>Chooses the n-th row of the list and edits it.</summary>
    Private Shared Sub Editar(ByVal fila As Integer)
        Formas.TransitoGeneral.DataGrid1.CurrentRowIndex = fila
        Formas.TransitoGeneral.MenuItem2.PerformClick()
    End Sub

    <Fact>
    Public Sub Nuevo_GrabaLaFichaConSusPrecintosYProductos()
        EnPrograma(Filas & "INSERT INTO PUESTO_CONTROL_SUP (FICHA_ID) VALUES (6);",
            Sub()
                ' A CSTI found and left unsaved does not mark the next record as loaded from it.
                Buscar(0, "A100")
                Formas.Puesto_Control.MenuItem2.PerformClick()
                Mensajes.Clear()
                NuevaFichaCompleta()
                With Formas.Puesto_Control
                    Assert.Equal("7", .TextBoxNFicha.Text)
                    Assert.Equal({"024", "LIMACALLAO", "JUAN PEREZ GOMEZ", "4499", "DESAGUADERO", "ABIERTO"},
                                 {.TextBoxCodSede.Text, .TextBoxSedeDesc.Text, .TextBoxDescEspe.Text, .TextBoxCodEspe.Text, .TextBoxPControl.Text, .TextBoxEstado.Text})
                    Assert.Equal({"LIMA 15", "PUNO 21"}, Lista(.ComboBoxDptoOrigen))
                    Assert.Equal({"LECHE -11-LT", "QUESO -12-KG"}, Lista(.ComboBoxProd))
                    Clic(.ButtonPrecinto)
                    Formas.PC_precinto.TextBoxPrecinto.Text = "S-1"
                    Clic(Formas.PC_precinto.ButtonAgregarPre)
                    Formas.PC_precinto.TextBoxPrecinto.Text = "S-2"
                    Clic(Formas.PC_precinto.ButtonAgregarPre)
                    Formas.PC_precinto.MenuItem1.PerformClick()
                    Elegir(.ComboBoxProd, "12-KG")
                    .TextBoxCanPro.Text = "30"
                    Clic(.ButtonAgregarProd)
                    .MenuItem1.PerformClick()
                    Assert.False(.Visible)
                End With
                Assert.Empty(Mensajes)
                Dim ficha As DataRow = Consultar("SELECT * FROM PUESTO_CONTROL_SUP WHERE FICHA_ID = 7").Rows(0)
                Assert.Equal({"024", "", "", "21", "07", "02", "15", "01", "42", "C", "S", "F", "ANA RUIZ", "4455", "ABC-123", "ABIERTO", "4499", "07", "DESFAVORABLE", "RET", "P"},
                             {1, 2, 3, 4, 5, 6, 7, 8, 9, 11, 13, 16, 17, 18, 23, 28, 29, 32, 46, 47, 53}.Select(Function(c) ficha(c).ToString))
                Assert.Equal({"1 S-1 NO", "2 S-2 NO"}, Leer("SELECT SECUENCIAL, PRECINTO, ID FROM PUESTO_CONTROL_SUP_PRECINTO WHERE FICHA_ID = 7"))
                Assert.Equal({"024 12 30 1"}, Leer("SELECT CODIGO_SEDE, CODIGO_PRODUCTO, CANTIDAD_PRODUCTO, SECUENCIAL FROM PUESTO_CONTROL_SUP_PRODUCTOS WHERE FICHA_ID = 7"))
                Assert.True(Formas.TransitoGeneral.Visible)
                Assert.Equal(2, CType(Formas.TransitoGeneral.DataGrid1.DataSource, DataTable).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Nuevo_ConSedeSinNombreAvisa()
        EnPrograma(Filas,
            Sub()
                Formas.Login.ComboBoxSede.Text = "024"
                AbrirNueva()
                Assert.Contains("ArgumentOutOfRangeException", Mensajes.Single)
            End Sub)
    End Sub

    <Fact>
    Public Sub Grabar_SinElegirAvisaYNoGrabaNada()
        EnPrograma(Filas,
            Sub()
                NuevaFichaCompleta()
                Formas.Puesto_Control.MenuItem1.PerformClick()
                Formas.TransitoGeneral.MenuItem1.PerformClick()
                Formas.Puesto_Control.MenuItem1.PerformClick()
                Assert.Equal(1, Mensajes.Count)
                For Each falta As String In {"Departamento de Origen", "Provincia de Origen", "Distrito de Origen", "Departamento de Destino", "Provincia de Destino", "Distrito de Destino", "Tipo de Transporte", "Uso o Propósito", "Dictamen"}
                    Assert.Contains("Seleccione un" & If(falta.StartsWith("P"), "a ", " ") & falta, Mensajes(0))
                Next
                Assert.True(Formas.Puesto_Control.Visible)
                Assert.Equal({"1"}, Leer("SELECT COUNT(*) FROM PUESTO_CONTROL_SUP"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Editar_CargaLaFichaYGrabarLaActualiza()
        EnPrograma(Filas & FichaGuardada & "INSERT INTO PUESTO_CONTROL_SUP (FICHA_ID, CODI_SEDE_SED) VALUES (1, '024');",
            Sub()
                Formas.Login.MenuItem1.PerformClick()
                Editar(1)
                With Formas.Puesto_Control
                    Assert.True(.Visible)
                    Assert.Equal({"3", "ABIERTO", "P200", "D-33", "LUIS HUAMAN", "X3L-452", "LACTEOS SAC", "4"},
                                 {.TextBoxNFicha.Text, .TextBoxEstado.Text, .TextBoxCSTI.Text, .TextBoxCFumiga.Text, .TextBoxTransportista.Text, .TextBoxPlaca1.Text, .TextBoxProductor.Text, .TextBoxBovHem.Text})
                    Assert.Equal({"PUNO 21", "CHUCUITO 07", "DESAGUADERO 02", "LIMA 15", "LIMA 01", "SMP 42", "Beneficio B", "Camioneta A", "DESFAVORABLE", "COMISO", "Producto P"},
                                 {.ComboBoxDptoOrigen, .ComboBoxProvOrigen, .ComboBoxDistOrigen, .ComboBoxDptoDestino, .ComboBoxProvDestino, .ComboBoxDistDestino, .ComboBoxUso, .ComboBoxTipoTrans, .ComboBoxConclu, .ComboBoxMedSanit, .ComboBoxTipoCSTI}.Select(Function(c) Compacto(c.Text)))
                    Assert.True(.RadioButtonPre1.Checked)
                    Assert.Equal({"S-1 NO", "S-2 NO"}, Formas.PC_precinto.tablaPrecinto.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    Assert.Equal({"QUESO -12-KG KG 30"}, .tablaProd.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    .TextBoxObserv.Text = "revisado"
                    .MenuItem1.PerformClick()
                End With
                Assert.Empty(Mensajes)
                Assert.Equal({"1", "3 REVISADO"}, Leer("SELECT FICHA_ID, OBSERVACION FROM PUESTO_CONTROL_SUP ORDER BY FICHA_ID"))
                Assert.Equal({"1 S-1", "2 S-2"}, Leer("SELECT SECUENCIAL, PRECINTO FROM PUESTO_CONTROL_SUP_PRECINTO"))
                Assert.Equal({"12 30 1"}, Leer("SELECT CODIGO_PRODUCTO, CANTIDAD_PRODUCTO, SECUENCIAL FROM PUESTO_CONTROL_SUP_PRODUCTOS"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Ubicaciones_LlenanProvinciasYDistritos()
        EnPrograma(Filas,
            Sub()
                AbrirNueva()
                With Formas.Puesto_Control
                    .RadioButtonCSTI_No.Checked = True
                    Elegir(.ComboBoxDptoOrigen, "21")
                    Assert.Equal({"PUNO 01", "CHUCUITO 07"}, Lista(.ComboBoxProvOrigen))
                    Elegir(.ComboBoxProvOrigen, "07")
                    Assert.Equal({"JULI 01", "DESAGUADERO 02"}, Lista(.ComboBoxDistOrigen))
                    Elegir(.ComboBoxDptoDestino, "15")
                    Assert.Equal({"LIMA 01"}, Lista(.ComboBoxProvDestino))
                    Elegir(.ComboBoxProvDestino, "01")
                    Assert.Equal({"SMP 42"}, Lista(.ComboBoxDistDestino))
                End With
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    ''' <summary>Chooses the CSTI type and looks the number up.</summary>
    Private Shared Sub Buscar(ByVal tipo As Integer, ByVal csti As String)
        AbrirNueva()
        With Formas.Puesto_Control
            .ComboBoxTipoCSTI.SelectedIndex = tipo
            .RadioButtonCSTI_SI.Checked = True
            .TextBoxCSTI.Text = csti
            Clic(.ButtonBuscarCSTI)
        End With
    End Sub

    <Fact>
    Public Sub BuscarCSTI_AnimalLlenaLaFichaYSusPrecintos()
        ' The camelid counts are empty (NULL).
        EnPrograma(Filas.Replace("0, 0, 7)", "NULL, NULL, 7)"),
            Sub()
                Buscar(0, "A100")
                With Formas.Puesto_Control
                    Assert.Equal({"Se Cargaron los datos correctamente"}, Mensajes)
                    Assert.Equal({"Ok", "D-22", "PEDRO CONDORI", "40112233", "Q401", "V2K-881", "V2K-882", "ROSA MAMANI", "PR-61"},
                                 {.LabelCSTIResultado.Text, .TextBoxCFumiga.Text, .TextBoxTransportista.Text, .TextBoxTransDNI.Text, .TextBoxNumLicencia.Text, .TextBoxPlaca1.Text, .TextBoxPlaca2.Text, .TextBoxProductor.Text, .TextBoxNumPrecinto.Text})
                    Assert.Equal({"PUNO 21", "CHUCUITO 07", "DESAGUADERO 02", "LIMA 15", "LIMA 01", "SMP 42", "Beneficio B", "Camión C"},
                                 {.ComboBoxDptoOrigen, .ComboBoxProvOrigen, .ComboBoxDistOrigen, .ComboBoxDptoDestino, .ComboBoxProvDestino, .ComboBoxDistDestino, .ComboBoxUso, .ComboBoxTipoTrans}.Select(Function(c) Compacto(c.Text)))
                    Assert.Equal({"4", "2", "0", "1", "10", "3", "6", "2", "7"},
                                 {.TextBoxBovHem, .TextBoxBovMac, .TextBoxEquHem, .TextBoxEquMac, .TextBoxOviHem, .TextBoxOviMac, .TextBoxPorHem, .TextBoxPorMac, .TextBoxAves}.Select(Function(c) c.Text))
                    Assert.True(.TextBoxBovHem.ReadOnly)
                    Assert.False(.ComboBoxDptoOrigen.Enabled)
                    Assert.True(.RadioButtonPre1.Checked)
                End With
                With Formas.PC_precinto
                    Assert.Equal({"PR-61 SI", "PR-62 SI"}, .tablaPrecinto.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    .DataGrid1.CurrentRowIndex = 0
                    Clic(.ButtonEliminarPre)
                    Assert.Equal("Este precinto no se puede eliminar", Mensajes.Last)
                    Assert.Equal(2, .tablaPrecinto.Rows.Count)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub BuscarCSTI_ProductoLlenaLosProductosDeSuSede()
        ' No second plate (NULL).
        EnPrograma(Filas.Replace("'X3L-452', ''", "'X3L-452', NULL"),
            Sub()
                Buscar(1, "P200")
                Assert.Equal({"Se Cargaron los datos correctamente"}, Mensajes)
                Assert.Equal({"QUESO -12-KG KG 150", "LECHE -11-LT LT 400"}, Formas.Puesto_Control.tablaProd.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                Assert.True(Formas.Puesto_Control.RadioButtonPre2.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub BuscarCSTI_DesconocidoAbreLosCamposObligatorios()
        EnPrograma(Filas,
            Sub()
                Buscar(0, "Z999")
                With Formas.Puesto_Control
                    Assert.Equal({"No se encontro CSTI ingrese los datos"}, Mensajes)
                    Assert.Equal("X", .LabelCSTIResultado.Text)
                    Assert.True(.ComboBoxDptoOrigen.Enabled)
                    Assert.False(.TextBoxTransportista.ReadOnly)
                    Assert.Equal(Drawing.Color.Red, .TextBoxTransportista.BackColor)
                    Assert.Equal(Drawing.Color.Red, .TextBoxPlaca1.BackColor)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub Precintos_AgregarEliminarYRegresar()
        EnPrograma(Filas,
            Sub()
                AbrirNueva()
                Clic(Formas.Puesto_Control.ButtonPrecinto)
                With Formas.PC_precinto
                    Assert.True(.Visible)
                    For Each precinto As String In {"S-1", "S-2", "S-3"}
                        .TextBoxPrecinto.Text = precinto
                        Clic(.ButtonAgregarPre)
                    Next
                    .DataGrid1.CurrentRowIndex = 0
                    Clic(.ButtonEliminarPre)
                    Assert.Equal({"S-2 NO", "S-3 NO"}, .tablaPrecinto.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    .MenuItem1.PerformClick()
                    Assert.False(.Visible)
                End With
                Assert.True(Formas.Puesto_Control.Visible)
                Assert.Equal("S-2", Formas.Puesto_Control.TextBoxNumPrecinto.Text)
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Productos_AgregarEditarYEliminar()
        EnPrograma(Filas & "INSERT INTO PUESTO_CONTROL_SUP_PRODUCTOS VALUES ('024', '', 12, 7, '1', 9, 1);INSERT INTO PRODUCTOS_ORIGEN_ANIMAL VALUES (112, 'MANTECA', 'KG');",
            Sub()
                AbrirNueva()
                With Formas.Puesto_Control
                    .ComboBoxTipoCSTI.SelectedIndex = 1
                    .RadioButtonCSTI_No.Checked = True
                    .TabControl1.SelectedTab = .TabPage6
                    Clic(.ButtonEditarProd)
                    Clic(.ButtonEliminarProd)
                    Clic(.ButtonAgregarProd)
                    Assert.Equal({"Seleccione registro a editar", "Seleccione registro a eliminar", "Seleccione un Producto"}, Mensajes)
                    Elegir(.ComboBoxProd, "11-LT")
                    .TextBoxCanPro.Text = "5"
                    Clic(.ButtonAgregarProd)
                    Elegir(.ComboBoxProd, "12-KG")
                    .TextBoxCanPro.Text = "7"
                    Clic(.ButtonAgregarProd)
                    .DataGrid1.CurrentRowIndex = 0
                    Clic(.ButtonEditarProd)
                    Assert.Equal({"LECHE -11-LT", "5", "Guardar"}, {Compacto(.ComboBoxProd.Text), .TextBoxCanPro.Text, .ButtonAgregarProd.Text})
                    .TextBoxCanPro.Text = "8"
                    Clic(.ButtonAgregarProd)
                    Assert.Equal({"LECHE -11-LT LT 8", "QUESO -12-KG KG 7"}, .tablaProd.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    .DataGrid1.CurrentRowIndex = 1
                    Clic(.ButtonEliminarProd)
                    Assert.Equal({"LECHE -11-LT LT 8"}, .tablaProd.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    Assert.Equal({"0"}, Leer("SELECT COUNT(*) FROM PUESTO_CONTROL_SUP_PRODUCTOS"))
                    ' Editing picks the row's own product, not QUESO -12-KG, whose text ends the same.
                    Elegir(.ComboBoxProd, "112-KG")
                    Clic(.ButtonAgregarProd)
                    .DataGrid1.CurrentRowIndex = 1
                    Clic(.ButtonEditarProd)
                    Assert.Equal("MANTECA -112-KG", Compacto(.ComboBoxProd.Text))
                End With
                Assert.Equal(3, Mensajes.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Cerrar_LaFichaGrabadaVuelveBloqueada()
        EnPrograma(Filas & FichaGuardada,
            Sub()
                Formas.Login.MenuItem1.PerformClick()
                Editar(0)
                Clic(Formas.Puesto_Control.ButtonCerrar)
                Formas.Puesto_Control.MenuItem1.PerformClick()
                Assert.Equal({"CERRADO"}, Leer("SELECT FICHA_ESTADO FROM PUESTO_CONTROL_SUP"))
                Editar(0)
                With Formas.Puesto_Control
                    Assert.Equal("CERRADO", .TextBoxEstado.Text)
                    Assert.False(.MenuItem1.Enabled)
                    Assert.False(.ComboBoxConclu.Enabled)
                    Assert.False(.ButtonBuscarCSTI.Enabled)
                    Assert.False(.RadioButtonCSTI_SI.Enabled)
                End With
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    <Fact>
    Public Sub TipoYDictamen_MuestranSuPestanaYMedida()
        EnPrograma(Filas,
            Sub()
                AbrirNueva()
                With Formas.Puesto_Control
                    .ComboBoxTipoCSTI.SelectedIndex = 0
                    Assert.Equal({"Animal", ""}, {.TabPage5.Text, .TabPage6.Text})
                    .ComboBoxTipoCSTI.SelectedIndex = 1
                    Assert.Equal({"", "Producto"}, {.TabPage5.Text, .TabPage6.Text})
                    ' The Concl. tab shows its own page, not the type's.
                    .TabControl1.SelectedTab = .TabPage4
                    Assert.Equal({True, False, False}, {.TabPage4.Visible, .TabPage5.Visible, .TabPage6.Visible})
                    Elegir(.ComboBoxConclu, "DESFAVORABLE")
                    Assert.True(.ComboBoxMedSanit.Enabled)
                    .ComboBoxConclu.SelectedIndex = 0
                    Assert.False(.ComboBoxMedSanit.Enabled)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub Salir_PreguntaSoloConLaFichaAbierta()
        EnPrograma(Filas & FichaGuardada.Replace("'ABIERTO'", "'CERRADO'"),
            Sub()
                AbrirNueva()
                Respuesta = DialogResult.Cancel
                Formas.Puesto_Control.MenuItem2.PerformClick()
                Assert.Contains("¿DESEA CONTINUAR?", Mensajes.Single)
                Assert.True(Formas.Puesto_Control.Visible)
                Respuesta = DialogResult.OK
                Formas.Puesto_Control.MenuItem2.PerformClick()
                Assert.False(Formas.Puesto_Control.Visible)
                Assert.True(Formas.TransitoGeneral.Visible)
                Editar(0)
                Formas.Puesto_Control.MenuItem2.PerformClick()
                Assert.False(Formas.Puesto_Control.Visible)
                Assert.Equal(2, Mensajes.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Teclas_CSTIConLetraYNumerosCamposSoloDigitos()
        EnPrograma(Filas,
            Sub()
                AbrirNueva()
                With Formas.Puesto_Control
                    Teclear(.TextBoxCSTI, "1a2b3")
                    Assert.Equal("A23", .TextBoxCSTI.Text)
                    For Each caja As TextBox In {.TextBoxBovHem, .TextBoxBovMac, .TextBoxEquHem, .TextBoxEquMac, .TextBoxOviHem, .TextBoxOviMac, .TextBoxCapHem, .TextBoxCapMac,
                                                 .TextBoxPorHem, .TextBoxPorMac, .TextBoxCamHem, .TextBoxCamMac, .TextBoxAves, .TextBoxCanPro, .TextBoxTransDNI}
                        Teclear(caja, "4a-5")
                        Assert.Equal("45", caja.Text)
                    Next
                End With
            End Sub)
    End Sub
End Class
