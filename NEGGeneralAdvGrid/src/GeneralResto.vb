' Helpers for a WinForms app that open forms as owned modal dialogs or MDI children, derive
' related names from a form name split at its first underscore, read a form's caption from the
' Consulta table, and delete one row by its ID column. The caption lookup and the delete both go
' through the single Conexion object, and CadenaSql keeps the last delete statement built. The
' enums give many names to a few underlying values, so any alias behaves exactly like the member
' it equals.
Option Compare Text
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DATConSQLServer
Public Class GeneralResto

    Private Conexion As New DATConSQLServer.ConexionSQLSERVER
    Private CadenaSql As String
    ''' <summary>
    ''' Hijo, Ficha_Buscador, Buscar and VentanaEmergente equal Busqueda, so AbrirVentana opens them
    ''' as centred owned dialogs; tipFormulario equals NormalModal.
    ''' </summary>
    Enum tipoFormulario
        Normal
        Busqueda
        NormalModal
        Hijo = Busqueda
        Ficha_Buscador = Busqueda
        Buscar = Busqueda
        VentanaEmergente = Busqueda
        tipFormulario = NormalModal
    End Enum

    ''' <summary>
    ''' Busqueda and NormalModal block in ShowDialog until the form closes, while Normal returns at
    ''' once; Normal needs formDueño to be an MDI container, since WinForms rejects an MdiParent
    ''' that is not one.
    ''' </summary>
    Public Sub AbrirVentana(ByVal formAbrir As System.Windows.Forms.Form, ByVal formDueño As System.Windows.Forms.Form, Optional ByVal tipo As tipoFormulario = tipoFormulario.Busqueda)
        Select Case tipo
            Case tipoFormulario.Busqueda
                formAbrir.Owner = formDueño
                formAbrir.ShowInTaskbar = False
                formAbrir.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
                formAbrir.ShowDialog()
            Case tipoFormulario.Normal
                formAbrir.MdiParent = formDueño
                formAbrir.Dock = System.Windows.Forms.DockStyle.Fill
                formAbrir.Show()
            Case tipoFormulario.NormalModal
                formAbrir.Owner = formDueño
                formAbrir.ShowInTaskbar = False
                formAbrir.StartPosition = System.Windows.Forms.FormStartPosition.Manual
                formAbrir.Dock = System.Windows.Forms.DockStyle.Fill
                formAbrir.ShowDialog()
        End Select
    End Sub
    ''' <summary>
    ''' Tabla, klase, sinPre, caso, NombreADONET, ES_NOMBRE_BD and tipForm equal T, and singular and
    ''' formulario equal NOMF, so they select those branches in DameNombres.
    ''' </summary>
    Enum tipNombre
        T
        P
        NOMF
        NOMT
        NOMTABRIR
        NOMFORMEXT
        PBUSCAR
        CAPTION
        sp
        Tabla = T
        klase = T
        sinPre = T
        caso = T
        NombreADONET = T
        ES_NOMBRE_BD = T
        tipForm = T
        singular = NOMF
        formulario = NOMF
    End Enum
    Public Function DameNombres(ByVal NombreForm As String, Optional ByVal tipoNombre As tipNombre = tipNombre.T) As String
        Try
            Dim posicion As Integer
            Dim resultado As String
            ' InStr is 1-based and gives 0 when there is no underscore, which the branches below
            ' turn into "Error".
            posicion = InStr(NombreForm, "_")
            Select Case tipoNombre
                Case tipNombre.T
                    If posicion > 0 Then
                        resultado = Left(NombreForm, posicion - 1)
                    Else
                        resultado = "Error"
                    End If
                Case tipNombre.P
                    resultado = "P" & NombreForm
                Case tipNombre.NOMF
                    If posicion > 0 Then
                        ' Mid from posicion+3 skips the underscore and the two characters after
                        ' it: "Paciente_T_General" has posicion 9 and gives "Paciente" & "_F_" &
                        ' "General".
                        resultado = Left(NombreForm, posicion - 1) & "_F_" + Mid(NombreForm, posicion + 3)
                    Else
                        resultado = "Error"
                    End If
                Case tipNombre.NOMT
                    If posicion > 0 Then
                        resultado = Left(NombreForm, posicion - 1) & "_T_" + Mid(NombreForm, posicion + 3)
                    Else
                        resultado = "Error"
                    End If
                Case tipNombre.NOMTABRIR
                    ' Drops the first two characters, so "T_Paciente" gives "Paciente".
                    resultado = Mid(NombreForm, 3)
                Case tipNombre.NOMFORMEXT
                    If posicion > 0 Then
                        resultado = Left(NombreForm, posicion - 1)
                    Else
                        resultado = "Error"
                    End If
                Case tipNombre.PBUSCAR
                    resultado = "PBuscar"
                Case tipNombre.sp
                    ' The entity's procedure prefix ("Paciente_F_General" gives "Paciente"); a name with no
                    ' entity (FRMBuscar passes " ") gives the search prefix "PBuscar".
                    If posicion > 0 Then resultado = Left(NombreForm, posicion - 1) Else resultado = "PBuscar"
                Case tipNombre.CAPTION
                    ' Returns NombreConsulta from the first Predefinida=1 row for this form;
                    ' quotes are doubled so a name with an apostrophe stays one SQL literal. With
                    ' no matching row, Rows(0) throws and the exception reaches the caller.
                    resultado = Conexion.CargarDataTable("SELECT NombreConsulta  FROM Consulta  WHERE NombreForm='" & Replace(NombreForm, "'", "''") & "' AND Predefinida=1", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.S, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D).Rows(0).Item(0).ToString
                Case Else
                    resultado = "Error"
            End Select
            Return resultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' With the default id of -1 the row idregActual is deleted, so an explicit id of -1 also falls
    ''' back to idregActual.
    ''' </summary>
    Public Sub EliminarRelacion(ByVal tabla As String, ByVal idregActual As Long, Optional ByVal id As Long = -1)
        Try
            Dim registro As Long
            If id = -1 Then
                registro = idregActual
            Else
                registro = id
            End If
            ' The table name is used both for the table and its key column: tabla "Cita" and
            ' registro 42 give "DELETE FROM Cita WHERE IDCita=42".
            CadenaSql = "DELETE FROM " & tabla & " WHERE ID" & tabla & "=" & registro & ""
            Conexion.EjecutarSQL(CadenaSql, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        Catch ex As Exception
            ' Failures are shown in a message box and then passed on to the caller, so it can tell
            ' that the row was not deleted.
            MessageBox.Show(ex.Message, "Eliminar Relacion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Every name equals D except usuario and administradorBBDD, which equal S.
    ''' </summary>
    Public Enum tipoAcceso
        D
        S
        Normal = D
        SQLServer = D
        SoloLectura = D
        Consulta = D
        Escritura = D
        Forms = D
        clsAccesoDB = D
        VGDatos = D
        Datos = D
        Desarrollo = D
        Origen = D
        AppAgenda = D
        SELECT_ = D
        SQL = D
        [Select] = D
        Tablas_Datos = D
        ACCESO_EJECUCION = D
        modificar = D
        lectura = D
        IUD = D
        ModoConectado = D
        MultiUsuarioReadWrite = D
        Insercion = D
        curso = D
        ModoConsulta = D
        Web = D
        Sistema = D
        Local = D
        Fichas = D
        ficha = D
        TSQL = D
        MaximoId = D
        PrimerAcceso = D
        VGCliente = D
        SQL1 = D
        Configuracion = D
        ProcesosNegocio = D
        desconectado = D
        Produccion = D
        usuario = S
        administradorBBDD = S
    End Enum
    ''' <summary>
    ''' Most names equal S, Ficha and TabPage equal P, and T, FormTABLA and FormCombo keep values of
    ''' their own.
    ''' </summary>
    Public Enum tipoConsulta
        S
        P
        T
        FormTABLA
        FormCombo
        Datatable = S
        Texto = S
        TextoSQL = S
        Form = S
        SoloLectura = S
        ConsultaNormal = S
        General = S
        sModeloHistorico = S
        All = S
        todos = S
        Muestra = S
        Ficha = P
        TabPage = P
    End Enum
End Class
