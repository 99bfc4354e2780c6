Imports System.Data.SqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The database path: procedures through _ConsultasRpBDP and FrmClaseFillRate, text queries with
''' parameters and several result sets, all through the SQL Server stand-in.
''' </summary>
Public Class FundacionTests
    Private Shared Function Parametros(procedimiento As String) As Dictionary(Of String, Object)
        Dim lista As New DataTable
        lista.Columns.Add("valor")
        lista.Rows.Add("A") : lista.Rows.Add("B")
        Return New Dictionary(Of String, Object) From {
            {"nameProcedure", procedimiento}, {"@Entero", 7}, {"@Texto", "hola"},
            {"@Fecha", New Date(2026, 3, 4, 5, 6, 7)}, {"@Lista", lista}, {"@iError", 0}, {"@msg", ""}}
    End Function

    <Fact>
    Public Sub GetConsultaSP_envia_cada_tipo_y_una_lista()
        ' prueba.Eco returns its inputs changed: 7 + 1 = 8, hola with !, the date one day later,
        ' and the list rows joined as A,B.
        Dim dt As DataTable = New _ConsultasRpBDP().GetConsultaSP(Parametros("prueba.Eco"))
        Assert.Equal(1, dt.Rows.Count)
        Dim fila As DataRow = dt.Rows(0)
        Assert.Equal(8, CInt(fila("entero")))
        Assert.Equal("hola!", fila("texto"))
        Assert.Equal(New Date(2026, 3, 5, 5, 6, 7), CDate(fila("fecha")))
        Assert.Equal("A,B", fila("lista"))
    End Sub

    <Fact>
    Public Sub GetConsultaSP_con_error_avisa_y_devuelve_Nothing()
        Using d As New Dialogos()
            ' For a failing procedure, GetConsultaSP shows a box naming itself and the server's
            ' error, then returns Nothing; Dialogos answers the box.
            Dim dt As DataTable = New _ConsultasRpBDP().GetConsultaSP(Parametros("prueba.Falla"))
            Assert.Null(dt)
            Assert.Contains(d.Textos, Function(t) t.Contains("GetConsultaSP") And t.Contains("sin existencias"))
        End Using
    End Sub

    <Fact>
    Public Sub GetConsultaSPTablas_devuelve_varias_tablas_y_las_salidas()
        Dim resultado = New FrmClaseFillRate().GetConsultaSPTablas(Parametros("prueba.Tablas"))
        ' Two result sets become two tables, the second with 2 rows.
        Assert.Equal(2, resultado.Item1.Count)
        Assert.Equal(2, resultado.Item1(1).Rows.Count)
        Assert.Equal(0, resultado.Item2)
        Assert.Equal("", resultado.Item3)
    End Sub

    <Fact>
    Public Sub Consulta_de_texto_con_parametros_y_varios_resultados()
        Using cnn As SqlConnection = Conexiones.Glb_cnnServer()
            ' Two statements give Fill two tables: 41 + 1 = 42, and y joined with x. Fill opens
            ' and closes the connection itself.
            Dim cmd As New SqlCommand("SELECT @a + 1 AS uno; SELECT @b || 'x' AS dos, 2.5::numeric AS tres", cnn)
            cmd.Parameters.AddWithValue("@a", 41)
            cmd.Parameters.AddWithValue("@b", "y")
            Dim ds As New DataSet
            Call New SqlDataAdapter(cmd).Fill(ds)
            Assert.Equal(2, ds.Tables.Count)
            Assert.Equal(42, ds.Tables(0).Rows(0)("uno"))
            Assert.Equal("yx", ds.Tables(1).Rows(0)("dos"))
            Assert.Equal(2.5, ds.Tables(1).Rows(0)("tres"))
        End Using
    End Sub
End Class
