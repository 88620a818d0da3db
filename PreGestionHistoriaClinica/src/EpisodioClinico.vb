''' <summary>
''' Nuevo episodio clínico de una historia (menú "Nuevo" de los botones de episodio): inicio, fin si lo tiene,
''' crónico y observaciones, en la tabla de episodios dada.
''' </summary>
Public Class EpisodioClinico
    Inherits DialogoAlta

    Private idHistoriaClinica As Integer
    Private tabla As String
    Public dtpInicio As DateTimePicker
    Public dtpFin As DateTimePicker
    Public chkCronico As CheckBox
    Public txtObservaciones As TextBox

    Public Sub New(ByVal pidTabla As Integer, ByVal ptabla As String)
        idHistoriaClinica = pidTabla
        tabla = ptabla
        Text = "Nuevo episodio clínico"
        dtpInicio = Casilla("Inicio", New DateTimePicker With {.Name = "dtpInicio", .Format = DateTimePickerFormat.Short})
        ' The Fin picker has a check box that starts unticked, so a new episode has no end date.
        ' Validar and Grabar both read Checked to decide whether there is one.
        dtpFin = Casilla("Fin", New DateTimePicker With {.Name = "dtpFin", .Format = DateTimePickerFormat.Short, .ShowCheckBox = True, .Checked = False})
        chkCronico = Casilla("Crónico", New CheckBox With {.Name = "chkCronico"})
        txtObservaciones = Casilla("Observaciones", New TextBox With {.Name = "txtObservaciones", .Multiline = True}, 60)
        Botones()
    End Sub

    Protected Overrides Function Validar() As Boolean
        ' Observations are required, and text made only of spaces counts as empty.
        If txtObservaciones.Text.Trim = "" Then
            MessageBox.Show("Describa el episodio en Observaciones", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' The dates are compared only when an end date is ticked. Equal dates pass, so an episode
        ' that starts and ends on the same day is accepted.
        If dtpFin.Checked AndAlso dtpFin.Value.Date < dtpInicio.Value.Date Then
            MessageBox.Show("La fecha de fin es anterior a la de inicio", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub Grabar()
        idNuevo = SiguienteId(tabla)
        Conexion.AgregarParametro("id", idNuevo)
        Conexion.AgregarParametro("idHistoriaClinica", idHistoriaClinica)
        Conexion.AgregarParametro("FecInicio", dtpInicio.Value.Date)
        ' CObj makes both branches of the If Object, so an unticked end date is stored as NULL
        ' instead of a date.
        Conexion.AgregarParametro("FecFin", If(dtpFin.Checked, CObj(dtpFin.Value.Date), DBNull.Value))
        Conexion.AgregarParametro("Cronico", chkCronico.Checked)
        Conexion.AgregarParametro("Observaciones", txtObservaciones.Text)
        Conexion.EjecutarSQL("INSERT INTO " & tabla & " (id" & tabla & ", idHistoriaClinica, FecInicio, FecFin, Cronico, Observaciones) " &
                             "VALUES (@id, @idHistoriaClinica, @FecInicio, @FecFin, @Cronico, @Observaciones)", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
    End Sub
End Class
