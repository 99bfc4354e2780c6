Partial Public Module VOficina
    Friend ReadOnly aMeses() As String = {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO",
                                          "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"}

    ''' <summary>
    ''' El nombre del día en español y en mayúsculas (DashBoardVentas).
    ''' </summary>
    Public Function NombreDiadeSemana(dia As DayOfWeek) As String
        Select Case dia
            Case DayOfWeek.Sunday : Return "DOMINGO"
            Case DayOfWeek.Monday : Return "LUNES"
            Case DayOfWeek.Tuesday : Return "MARTES"
            Case DayOfWeek.Wednesday : Return "MIÉRCOLES"
            Case DayOfWeek.Thursday : Return "JUEVES"
            Case DayOfWeek.Friday : Return "VIERNES"
            Case Else : Return "SÁBADO"
        End Select
    End Function

    ''' <summary>
    ''' El nombre del mes (1 a 12) en español y en mayúsculas.
    ''' </summary>
    Public Function NombreMes(iMes As Integer) As String
        Return aMeses(iMes - 1)
    End Function
End Module
