Partial Public Class frmAnalisisCliente
    Inherits System.Windows.Forms.Form


    Public Sub CrearDtTempDiasPago()

        ' Columns.Add throws on a duplicate name, so call this only once per table. dtDiasPago
        ' must already be created.
        dtDiasPago.Columns.Add("id_cliente", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("Cliente", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("Sucursal", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("TipoDocto", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("Folio", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("AMF", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("FechaFactura", Type.GetType("System.DateTime"))
        dtDiasPago.Columns.Add("AMP", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("FechaPagoFinal", Type.GetType("System.DateTime"))
        dtDiasPago.Columns.Add("DiasPago", Type.GetType("System.Double"))
        dtDiasPago.Columns.Add("Importe", Type.GetType("System.Double"))


    End Sub

    Public Sub CrearDtTempCartera()

        dtCartera.Columns.Add("id_cliente", Type.GetType("System.String"))
        dtCartera.Columns.Add("Cliente", Type.GetType("System.String"))
        dtCartera.Columns.Add("id_sucursal", Type.GetType("System.String"))
        dtCartera.Columns.Add("numero", Type.GetType("System.String"))
        dtCartera.Columns.Add("fecha", Type.GetType("System.String"))
        dtCartera.Columns.Add("fechavence", Type.GetType("System.String"))
        dtCartera.Columns.Add("Plazo", Type.GetType("System.Int32"))
        dtCartera.Columns.Add("DiasVencidos", Type.GetType("System.Int32"))
        dtCartera.Columns.Add("DiasCartera", Type.GetType("System.Int32"))
        dtCartera.Columns.Add("total", Type.GetType("System.Double"))

    End Sub

    Private Sub frmAnalisisCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Reset here so only the profile check below can hide cost details.
        iColInvisible = 0
        Conexiones.pubRellenarCboSucursales(cmbSucursales, True, Glb_TipoSucursales_Clientes)

        dgvVentasClienteT.ScrollBars = ScrollBars.None

        ' Goes back thirteen calendar months. If that month is shorter, a day past its end becomes
        ' its last day, so the 31st can become the 30th or the 28th.
        dtFechaInicio.Value = DateAdd("m", -13, Now.Date)

        ' The day is not zero-padded, and the month abbreviation follows the current culture.
        lblfecha1.Text = DatePart(DateInterval.Day, Now.Date) & "-" & Now.Date.ToString("MMM") & "-" & DatePart(DateInterval.Year, Now.Date)
        lblFecha2.Text = DatePart(DateInterval.Day, Now.Date) & "-" & Now.Date.ToString("MMM") & "-" & DatePart(DateInterval.Year, Now.Date)

        ' Assumes the last column holds the amount and the second-to-last holds the days.
        dgvDiasPago.Columns(dgvDiasPago.Columns.Count - 1).DefaultCellStyle.Format = "C2"
        dgvDiasPago.Columns(dgvDiasPago.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvDiasPago.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvDiasPago.Columns(dgvDiasPago.Columns.Count - 2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgvCartera.Columns(dgvCartera.Columns.Count - 1).DefaultCellStyle.Format = "C2"
        dgvCartera.Columns(dgvCartera.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvCartera.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        For i As Integer = 4 To dgvCartera.Columns.Count - 1
            dgvCartera.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        ' Indexes the totals grid with the same column numbers, so it needs at least as many
        ' columns as dgvVentasCliente.
        For ii As Integer = 5 To dgvVentasCliente.Columns.Count - 1
            dgvVentasCliente.Columns(ii).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvVentasClienteT.Columns(ii).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        ' This runs while iColInvisible is still 0, before the cost check below can set it to 1.
        FormatearGridVentas()
        ' And binds tighter than Or, so this reads as (restricted profile that may not see costs)
        ' Or (any module other than administration). Outside administration, costs are hidden
        ' whatever the profile. Both operands are always evaluated.
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" And UCase(Trim(Glb_Alm_Ver_Costos)) = "NO" Or UCase(Trim(Glb_Modulo)) <> "ENETREPORTESADMON" Then
            iColInvisible = 1
            GroupBox1.Visible = False
        End If

    End Sub

End Class
