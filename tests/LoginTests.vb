Public Class LoginTests
    <Fact>
    Public Sub Ingresar_MuestraLaListaDeFichas()
        EnPrograma("INSERT INTO PUESTO_CONTROL_SUP (FICHA_ID, NUME_CSTI_TRA, FICHA_ESTADO) VALUES (1, 'A100', 'ABIERTO'), (2, '', 'CERRADO');",
            Sub()
                Formas.Login.MenuItem1.PerformClick()
                Dim tabla As DataTable = Formas.TransitoGeneral.DataGrid1.DataSource
                Assert.True(Formas.TransitoGeneral.Visible)
                Assert.False(Formas.Login.Visible)
                Assert.Equal({"1 A100 ABIERTO", "2  CERRADO"}, tabla.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
                Assert.Empty(Mensajes)
            End Sub)
    End Sub
End Class
