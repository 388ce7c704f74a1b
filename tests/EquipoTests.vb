Imports System.IO

''' <summary>The QR button, the Destrucción acta and the program's folder.</summary>
Public Class EquipoTests

    <Fact>
    Public Sub QR_PoneElNumeroLeidoYBuscarLoCarga()
        Dim foto As String = Path.Combine(Directory.GetCurrentDirectory(), "qrpda0.jpg")
        Dim escritor As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.QR_CODE, .Options = New ZXing.Common.EncodingOptions With {.Width = 200, .Height = 200}}
        escritor.Write("P200").Save(foto, Drawing.Imaging.ImageFormat.Jpeg)
        Try
            EnPrograma(Filas,
                Sub()
                    AbrirNueva()
                    Formas.Puesto_Control.ComboBoxTipoCSTI.SelectedIndex = 1
                    Clic(Formas.Puesto_Control.Button5)
                    Assert.Equal("P200", Formas.Puesto_Control.TextBoxCSTI.Text)
                    ' Busc then loads the certificate that was read.
                    Clic(Formas.Puesto_Control.ButtonBuscarCSTI)
                    Assert.Equal({foto, "Se Cargaron los datos correctamente"}, Mensajes)
                    Assert.Equal("Ok", Formas.Puesto_Control.LabelCSTIResultado.Text)
                    Assert.Equal({"QUESO -12-KG KG 150", "LECHE -11-LT LT 400"}, Formas.Puesto_Control.tablaProd.Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                    ' The second picture, qrpda1.jpg, is not there.
                    Clic(Formas.Puesto_Control.Button5)
                    Assert.Equal("P200", Formas.Puesto_Control.TextBoxCSTI.Text)
                    Assert.Equal(2, Formas.Puesto_Control.contaFoto)
                End Sub)
        Finally
            File.Delete(foto)
        End Try
    End Sub

    <Fact>
    Public Sub Destruccion_AbreElActa()
        EnPrograma(Filas,
            Sub()
                AbrirNueva()
                Clic(Formas.Puesto_Control.Button4)
                Assert.True(Formas.A_Destru.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DLLPath_DaLaCarpetaDelPrograma()
        Dim carpeta As String = Path.GetDirectoryName(GetType(Global.PCI.Login).Assembly.Location)
        Assert.True(File.Exists(Path.Combine(carpeta, "PCI.exe")))
        Assert.Equal(carpeta, New Global.PCI.Device_ID.ID().DLLPath())
        Assert.Equal(carpeta & "\", New Global.PCI.Device_ID.ID().DLLPath(True))
    End Sub
End Class
