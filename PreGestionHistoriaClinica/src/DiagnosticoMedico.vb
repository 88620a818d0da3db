''' <summary>
''' Nuevo diagnóstico médico de una historia (menú "Nuevo" del botón de diagnósticos del tratamiento): el
''' diagnóstico CIE-10, su tipo, la fecha y las observaciones, en la tabla de diagnósticos dada.
''' </summary>
Public Class DiagnosticoMedico
    Inherits DialogoAlta

    Private idHistoriaClinica As Integer
    Private tabla As String
    Public cmbDiagCIE10 As ComboBox
    Public cmbTipDiagnostico As ComboBox
    Public dtpFecha As DateTimePicker
    Public txtObservaciones As TextBox

    Public Sub New(ByVal pidTabla As Integer, ByVal ptabla As String)
        idHistoriaClinica = pidTabla
        tabla = ptabla
        Text = "Nuevo diagnóstico médico"
        ' Casilla places each control with its label under the previous one, so the order of these
        ' calls is the order on screen. Botones must come after the last Casilla so that the
        ' buttons and the client size fall below it.
        cmbDiagCIE10 = Casilla("Diagnóstico CIE-10", New ComboBox With {.Name = "cmbDiagCIE10", .DropDownStyle = ComboBoxStyle.DropDownList})
        cmbTipDiagnostico = Casilla("Tipo", New ComboBox With {.Name = "cmbTipDiagnostico", .DropDownStyle = ComboBoxStyle.DropDownList})
        dtpFecha = Casilla("Fecha", New DateTimePicker With {.Name = "dtpFecha", .Format = DateTimePickerFormat.Short})
        txtObservaciones = Casilla("Observaciones", New TextBox With {.Name = "txtObservaciones", .Multiline = True}, 60)
        Botones()
        ' If either query fails, the message is shown and the dialog still opens, with its combos
        ' left empty.
        Try
            cmbDiagCIE10.DisplayMember = "Diagnostico"
            cmbDiagCIE10.ValueMember = "idDiagCIE10"
            ' The visible text is built in SQL, so a row shows as its code, a dash and its
            ' description. CodigoCIE10 and DesDiagCIE10 are also fetched on their own because
            ' Grabar copies them into the new row.
            cmbDiagCIE10.DataSource = Lista("SELECT idDiagCIE10, CodigoCIE10 + ' - ' + DesDiagCIE10 AS Diagnostico, CodigoCIE10, DesDiagCIE10 FROM DiagCIE10 ORDER BY CodigoCIE10")
            cmbTipDiagnostico.DisplayMember = "DesTipDiagnostico"
            cmbTipDiagnostico.ValueMember = "idTipDiagnostico"
            cmbTipDiagnostico.DataSource = Lista("SELECT idTipDiagnostico, DesTipDiagnostico FROM TipDiagnostico ORDER BY idTipDiagnostico")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DiagnosticoMedico", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Function Validar() As Boolean
        ' Only the CIE-10 diagnosis is required. The type, date and observations can stay at their
        ' defaults.
        If cmbDiagCIE10.SelectedIndex = -1 Then
            MessageBox.Show("Elija el diagnóstico C.I.E. 10", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub Grabar()
        ' Each combo item is a DataRowView of the table loaded in the constructor, so its columns
        ' can be read by name.
        Dim fila As DataRowView = CType(cmbDiagCIE10.SelectedItem, DataRowView)
        idNuevo = SiguienteId(tabla)
        Conexion.AgregarParametro("id", idNuevo)
        Conexion.AgregarParametro("idHistoriaClinica", idHistoriaClinica)
        Conexion.AgregarParametro("idDiagCIE10", fila("idDiagCIE10"))
        ' When no type is selected, SelectedValue is Nothing, and the If operator passes DBNull so
        ' that the column is stored as NULL.
        Conexion.AgregarParametro("idTipDiagnostico", If(cmbTipDiagnostico.SelectedValue, DBNull.Value))
        Conexion.AgregarParametro("Observaciones", txtObservaciones.Text)
        Conexion.AgregarParametro("DesDiagCIE10", fila("DesDiagCIE10"))
        Conexion.AgregarParametro("CodigoCIE10", fila("CodigoCIE10"))
        Conexion.AgregarParametro("Fecha", dtpFecha.Value.Date)
        ' The table name is joined into the statement, so tabla must name a table whose key column
        ' is "id" followed by that name. The values themselves go in as parameters.
        Conexion.EjecutarSQL("INSERT INTO " & tabla & " (id" & tabla & ", idHistoriaClinica, idDiagCIE10, idTipDiagnostico, Observaciones, DesDiagCIE10, CodigoCIE10, Fecha) " &
                             "VALUES (@id, @idHistoriaClinica, @idDiagCIE10, @idTipDiagnostico, @Observaciones, @DesDiagCIE10, @CodigoCIE10, @Fecha)", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
    End Sub
End Class
