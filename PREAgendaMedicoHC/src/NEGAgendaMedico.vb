''' <summary>
''' Reads and edits a staff member's agenda slots in the AGECITA table and the concepts attached to
''' them in AGECONCEPTO, by building SQL text and handing it to the shared ngFicha helper. A slot is
''' made by crearCita, moved by moverIntervalos, emptied by LimpiarCita without losing its date and
''' times, or deleted by borrarIntervalos. Concepts are added and removed per slot, and
''' comprobarCitaFacturada reports whether any of them is tied to a sale. Every public method
''' catches its own exception, shows it in a message box and returns a fallback value instead of
''' rethrowing.
''' </summary>
Public Class NEGAgendaMedico
#Region "Declaraciones"

    ''' <summary>
    ''' Holds the statement most recently built; each method overwrites it before running it, so no
    ''' value carries over between calls.
    ''' </summary>
    Private SQL As String
    ''' <summary>
    ''' Every query and command in the class runs through this one helper, always with Normal
    ''' access.
    ''' </summary>
    Private ngFicha As New NEGFichas.General

#End Region

#Region "Funciones y Procedimientos publicos"

    ''' <summary>
    ''' Expects a comma-separated list of ids such as "4, 7,9", which is filtered before being
    ''' placed inside the IN clause.
    ''' </summary>
    Public Sub borrarIntervalos(ByVal pCadenaidCitas As String)
        Try
            SQL = "DELETE FROM AGECITA WHERE IDAGECITA IN (" & ListaIdsSQL(pCadenaidCitas) & ")"
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "borrarIntervalo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Changes only HoraInicio and HoraFin, so the HoraInicioAuto and HoraFinAuto values written by
    ''' crearCita keep the slot's first times.
    ''' </summary>
    Public Sub moverIntervalos(ByVal pidCitas As Integer, ByVal phoraIni As String, ByVal phoraFin As String)
        Try
            SQL = "UPDATE AGECITA SET HORAINICIO='" & TextoSQL(phoraIni) & "', HORAFIN='" & TextoSQL(phoraFin) & "' WHERE IDAGECITA=" & pidCitas & ""
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "borrarIntervalo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Frees a booked slot but keeps its row, so Fecha, the times and idPersonal survive for reuse.
    ''' </summary>
    Public Sub LimpiarCita(ByVal pidCitas As Integer)
        Try
            ' The concepts are deleted only after this reset succeeds; if the update throws, the
            ' Catch skips the delete.
            SQL = " UPDATE AGECITA SET  idTipAgecita=0, idEntFacturable=NULL,idPaciente=NULL,  idTipSala=0, idTipRegistro=0, Observaciones=NULL, " & _
                " Documentacion=NULL, Recepcionada=0, Confirmar=0, idAgeTratamiento=NULL " & _
                " WHERE IDAGECITA= " & pidCitas & ""
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
            SQL = "DELETE FROM AGECONCEPTO WHERE IDAGECITA= " & pidCitas & ""
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LimpiarCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' On error the message is shown and the function returns Nothing, so callers must handle a
    ''' missing table.
    ''' </summary>
    Public Function cargarCitas(ByVal idPersonal As Integer, ByVal pFecha As String) As DataTable
        Try
            Return ngFicha.EjecutarSelect("EXEC PAgendaMedico_CargarCitas " & idPersonal & ",'" & TextoSQL(pFecha) & "'", NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored count minus one, for example 3 gives 2; -1 means no setting row or an
    ''' error, and a stored 1 gives 0.
    ''' </summary>
    Public Function devolverNumIntervalosOcupar(ByVal pidPersonal As Integer, ByVal pidTipAgeCita As Integer) As Integer
        Dim sTabla As New DataTable
        Try
            SQL = "SELECT NUMINTERVALOSOCUPAR FROM PERCFGAGECITA WHERE IDPERSONAL=" & pidPersonal & " AND IDTIPAGECITA=" & pidTipAgeCita & ""
            sTabla = ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal)
            If sTabla.Rows.Count > 0 Then
                Return CInt(sTabla.Rows(0).Item(0)) - 1
            Else
                Return -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverNumIntervalosOcupar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' The morning range is tested before the afternoon one, both with inclusive bounds; a time
    ''' such as '10:00' inside 09:00–13:00 returns MaIntervalo.
    ''' </summary>
    Public Function devolverIntervaloCitas(ByVal pidPersonal As Integer, ByVal pdiaSemana As Integer, ByVal pHora As String) As Integer
        'Devuelve el intervalo que hay entre cita y cita en un horario
        Try
            Dim sTabla As New DataTable
            SQL = "SELECT " & vbTab & "CASE    " & vbTab & vbTab & "WHEN HORAMAINICIO<='" & TextoSQL(pHora) & "' AND HoraMaFin>='" & TextoSQL(pHora) & "' then MaIntervalo " &
           vbTab & vbTab & "WHEN HoraTaINICIO<='" & TextoSQL(pHora) & "' AND HoraTaFin>='" & TextoSQL(pHora) & "' then TaIntervalo " &
           vbTab & vbTab & "ELSE -1 " &
           vbTab & "END AS INTERVALO " & _
           "FROM  PerHorario WHERE IDPERSONAL=" & pidPersonal & " AND IDTIPDIA=" & pdiaSemana & ""
            sTabla = ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal)
            ' No schedule row for that weekday gives 0, which differs from -1 for a time outside
            ' both ranges; after an error the function also ends with 0.
            If sTabla.Rows.Count = 0 Then Return 0
            Return CInt(sTabla.Rows(0).Item(0))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverIntervaloCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' Returns the times saved when the slot was created, which moverIntervalos never changes;
    ''' Nothing on error.
    ''' </summary>
    Public Function devolverHorasAutoCita(ByVal pidAgecita As Integer) As DataTable
        Dim sTabla As New DataTable
        Try
            SQL = " SELECT HoraInicioAuto, HoraFinAuto  " & _
                "FROM  AgeCita " & _
                " WHERE idAgeCita=" & pidAgecita
            sTabla = ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal)
            Return sTabla
        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverHorasAutoCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Creates an empty slot: type, room, record type and flags are 0 and no patient is set.
    ''' </summary>
    Public Sub crearCita(ByVal pFecha As String, ByVal pidPersonal As Integer, ByVal phoraIni As String, ByVal phoraFin As String)
        Dim idMax As Integer
        Try
            ' The id from the helper is used directly as the new row's key.
            idMax = ngFicha.CalcularIdMaximo("AgeCita", NEGGeneral.General.tipoAcceso.Normal)

            ' The Auto columns get the same start and end as HoraInicio and HoraFin, so the slot's
            ' first times stay stored.
            SQL = "INSERT INTO AGECITA (idAgeCita,idTipAgecita,Fecha,HoraInicio,HoraFin,idPersonal,idTipSala,idTipRegistro,Recepcionada,Confirmar,Observaciones,Documentacion,HoraInicioAuto,HoraFinAuto) VALUES (" & idMax & ",0,'" & TextoSQL(pFecha) & "','" & TextoSQL(phoraIni) & "','" & TextoSQL(phoraFin) & "'," & pidPersonal & ",0,0,0,0,NULL,NULL,'" & TextoSQL(phoraIni) & "','" & TextoSQL(phoraFin) & "')"
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "crearCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The insert lists no columns, so its seven values must match the table's column order: new
    ''' id, slot, concept, two NULLs and two zeros.
    ''' </summary>
    Public Sub añadirConceptoCita(ByVal pidCita As Integer, ByVal pidConcepto As Integer)
        Dim idMax As Integer
        Try
            idMax = ngFicha.CalcularIdMaximo("AgeConcepto", NEGGeneral.General.tipoAcceso.Normal)
            SQL = "INSERT INTO AgeConcepto VALUES (" & idMax & "," & pidCita & "," & pidConcepto & ",NULL,NULL,0,0)"
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "añadirConceptoCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub eliminarConceptoCita(ByVal pidAgeConcepto As Integer)
        Try
            SQL = "DELETE FROM AGECONCEPTO WHERE IDAGECONCEPTO=" & pidAgeConcepto
            ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "eliminarConceptoCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Joins each concept row to RlEntCnt to return its text with both ids; Nothing on error.
    ''' </summary>
    Public Function devolverConceptosCita(ByVal pidAgeCita As Integer) As DataTable
        Dim sTabla As New DataTable
        Try
            SQL = "SELECT   AgeConcepto.idAgeConcepto, AgeConcepto.idRlEntCnt, RlEntCnt.Concepto " & _
                "FROM   AgeConcepto INNER JOIN        RlEntCnt ON AgeConcepto.idRlEntCnt = RlEntCnt.idRlEntCnt " & _
                "WHERE  AgeConcepto.idAgecita = " & pidAgeCita
            sTabla = ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal)
            Return sTabla
        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverConceptosCita", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    ''' <summary>
    ''' Any concept with a non-null idFaVenta makes the slot count as billed.
    ''' </summary>
    Public Function comprobarCitaFacturada(ByVal pidAgeCita As Integer) As Boolean
        Dim sTabla As New DataTable
        Try
            SQL = " SELECT " & _
                " COUNT(*) AS Total " & _
                " FROM   AgeConcepto " & _
                " WHERE  (idAgecita = " & pidAgeCita & ") " & _
                "AND (idFaVenta IS NOT NULL)"
            ' CBool turns the count into True for any value above zero and False for zero.
            Return CBool(ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal).Rows(0).Item(0))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "comprobarCitaFacturada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Errors return True, so a failed check treats the slot as billed.
            Return True
        End Try
    End Function


#End Region

#Region "Funciones privadas"

    ''' <summary>
    ''' Doubles each single quote so a value such as O'Neil stays inside its quoted SQL literal.
    ''' </summary>
    Private Function TextoSQL(ByVal pValor As String) As String
        Return Replace(pValor, "'", "''")
    End Function

    ''' <summary>
    ''' Keeps only digits, commas and spaces, so "1,2;x3" becomes "1,23"; Nothing gives an empty
    ''' string.
    ''' </summary>
    Private Function ListaIdsSQL(ByVal pValor As String) As String
        If pValor Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In pValor
            If (c >= "0"c AndAlso c <= "9"c) OrElse c = ","c OrElse c = " "c Then sb.Append(c)
        Next
        Return sb.ToString()
    End Function

#End Region
End Class
