Imports System.Data.SqlClient

''' <summary>
''' Database access of the litres report (frmLitrosXvendedor) and its invoice page.
''' </summary>
Partial Module Conexiones
    ''' <summary>
    ''' The invoice lines of the segments, channels, zones and branches in the lists (an empty list
    ''' does not filter), of client sIdCliente ("" for all), in that currency, between the two
    ''' dates as Pub_FechayHora_Str gives them.
    ''' </summary>
    Public Function REP_SP_RPT_VENTAS_DIARIAS_DET(dtSegmentos As DataTable, dtCanales As DataTable, dtZonas As DataTable, dtSucursales As DataTable,
                                                  sIdCliente As String, sMoneda As String, sFechaIni As String, sFechaFin As String) As SqlDataReader
        Return EjecutarSP("REP_SP_RPT_VENTAS_DIARIAS_DET", ParametroLista("@Segmentos", dtSegmentos), ParametroLista("@Canales", dtCanales),
                          ParametroLista("@Zonas", dtZonas), ParametroLista("@Sucursales", dtSucursales), New SqlParameter("@Id_Cliente", sIdCliente),
                          New SqlParameter("@Moneda", sMoneda), New SqlParameter("@FechaIni", sFechaIni), New SqlParameter("@FechaFin", sFechaFin))
    End Function

    ''' <summary>
    ''' The printable invoice (CFDI 3.3) of a movement: one row per line, the header repeated.
    ''' </summary>
    Public Function SP_ReporteCFDI_33_A(sMovimiento As String) As SqlDataReader
        Return EjecutarSP("SP_ReporteCFDI_33_A", New SqlParameter("@Movimiento_Fact", sMovimiento))
    End Function

    ''' <summary>
    ''' The amount in Spanish words with its cents, as Mexican invoices print it:
    ''' 1234.5 MXN gives "MIL DOSCIENTOS TREINTA Y CUATRO PESOS 50/100 M.N.".
    ''' </summary>
    Public Function NumeroaPesos(sImporte As String, sMoneda As String) As String
        Dim dImporte As Decimal = Math.Round(CDec(sImporte), 2)
        Dim lEnteros As Long = Fix(dImporte)
        Dim sCentavos As String = Format((dImporte - lEnteros) * 100, "00") & "/100 "
        Dim sLetras As String = NumeroEnLetras(lEnteros)
        If lEnteros >= 1000000 And lEnteros Mod 1000000 = 0 Then sLetras &= " DE"
        If Trim(sMoneda) = "USD" Then Return sLetras & If(lEnteros = 1, " DOLAR ", " DOLARES ") & sCentavos & "USD"
        Return sLetras & If(lEnteros = 1, " PESO ", " PESOS ") & sCentavos & "M.N."
    End Function

    Private Function NumeroEnLetras(n As Long) As String
        Dim unidades() As String = {"CERO", "UN", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", "DIEZ", "ONCE", "DOCE", "TRECE",
            "CATORCE", "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE", "VEINTE", "VEINTIUN", "VEINTIDOS", "VEINTITRES",
            "VEINTICUATRO", "VEINTICINCO", "VEINTISEIS", "VEINTISIETE", "VEINTIOCHO", "VEINTINUEVE"}
        Dim decenas() As String = {"", "", "", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
        Dim centenas() As String = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS", "SETECIENTOS",
            "OCHOCIENTOS", "NOVECIENTOS"}
        Select Case n
            Case Is < 30
                Return unidades(n)
            Case Is < 100
                Return decenas(n \ 10) & If(n Mod 10 > 0, " Y " & unidades(n Mod 10), "")
            Case 100
                Return "CIEN"
            Case Is < 1000
                Return centenas(n \ 100) & If(n Mod 100 > 0, " " & NumeroEnLetras(n Mod 100), "")
            Case Is < 2000
                Return "MIL" & If(n Mod 1000 > 0, " " & NumeroEnLetras(n Mod 1000), "")
            Case Is < 1000000
                Return NumeroEnLetras(n \ 1000) & " MIL" & If(n Mod 1000 > 0, " " & NumeroEnLetras(n Mod 1000), "")
            Case Is < 2000000
                Return "UN MILLON" & If(n Mod 1000000 > 0, " " & NumeroEnLetras(n Mod 1000000), "")
            Case Else
                Return NumeroEnLetras(n \ 1000000) & " MILLONES" & If(n Mod 1000000 > 0, " " & NumeroEnLetras(n Mod 1000000), "")
        End Select
    End Function
End Module
