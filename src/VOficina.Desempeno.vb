Partial Module VOficina
    ''' <summary>
    ''' Working days (Monday to Friday) of the month, or with iDia the working-day number of that day.
    ''' Without iDia it also leaves in glb_iDiaHabil_Mes the working days of the month up to today.
    ''' </summary>
    Public Function DiasHab(iAnio As Integer, iMes As Integer, Optional iDia As Integer = 0) As Integer
        Dim iHabiles As Integer = 0
        Dim iHastaHoy As Integer = 0
        For d As Integer = 1 To If(iDia > 0, iDia, Date.DaysInMonth(iAnio, iMes))
            Dim dFecha As New Date(iAnio, iMes, d)
            If dFecha.DayOfWeek <> DayOfWeek.Saturday And dFecha.DayOfWeek <> DayOfWeek.Sunday Then
                iHabiles += 1
                If dFecha <= Today Then iHastaHoy += 1
            End If
        Next
        If iDia = 0 Then NetVariables.glb_iDiaHabil_Mes = iHastaHoy
        Return iHabiles
    End Function
End Module
