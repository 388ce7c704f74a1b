''' <summary>Login and the record list (TransitoGeneral).</summary>
Public Class LoginTests
    ''' <summary>
    ''' The second row has an empty NUME_CSTI_TRA, so its expected compact form below is "2 CERRADO"
    ''' with no middle value.
    ''' </summary>
    Private Const DosFichas As String = "INSERT INTO PUESTO_CONTROL_SUP (FICHA_ID, CODI_SEDE_SED, NUME_CSTI_TRA, FICHA_ESTADO) VALUES (1, '024', 'A100', 'ABIERTO'), (2, '024', '', 'CERRADO');"

    <Fact>
    Public Sub Ingresar_MuestraLaListaDeFichas()
        EnPrograma(DosFichas,
            Sub()
                Formas.Login.MenuItem1.PerformClick()
                Assert.True(Formas.TransitoGeneral.Visible)
                Assert.False(Formas.Login.Visible)
                ' The grid's DataSource is read as a DataTable, and each row is reduced to one
                ' string by Compacto before comparing in grid order.
                Assert.Equal({"1 A100 ABIERTO", "2 CERRADO"}, CType(Formas.TransitoGeneral.DataGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(AddressOf Compacto))
                Assert.Empty(Mensajes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Editar_SinFilaAvisaYNoAbreNada()
        ' No rows are seeded, so the list is empty and Edit has no selected record.
        EnPrograma("",
            Sub()
                Formas.Login.MenuItem1.PerformClick()
                Formas.TransitoGeneral.MenuItem2.PerformClick()
                Assert.Equal({"Seleccione registro a editar"}, Mensajes)
                Assert.True(Formas.TransitoGeneral.Visible)
                ' Form names are checked, so no Puesto_Control form may be open.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) f.Name = "Puesto_Control")
            End Sub)
    End Sub

    <Fact>
    Public Sub Salir_CierraElPrograma()
        EnPrograma("",
            Sub()
                ' The login form is captured first, so the disposal check below tests this same
                ' instance.
                Dim login As Form = Formas.Login
                Formas.Login.MenuItem1.PerformClick()
                Formas.TransitoGeneral.MenuItem3.PerformClick()
                Assert.True(login.IsDisposed)
            End Sub)
    End Sub
End Class
