Imports DATConSQLServer

''' <summary>
''' Alta rápida desde el menú de los botones buscar de la cita: una entidad facturable (razón social) o un
''' paciente (nombre y apellidos), que queda unido y activo con la entidad elegida en la cita (RlEntPac).
''' Tras Aceptar, idNuevoReg y NombrePaciente dan lo creado; con Cerrar quedan vacíos.
''' </summary>
Public Class frmNuevoReg
    Inherits System.Windows.Forms.Form

    Public Enum enumTipoRegistro
        ENTIDADFACTURABLE = 0
        PACIENTE = 1
    End Enum

    ''' <summary>
    ''' Fixed when the form is built. The constructor picks the layout from it, and Aceptar picks
    ''' which tables to insert into.
    ''' </summary>
    Private tipoRegistro As enumTipoRegistro
    ''' <summary>
    ''' Kept as text and converted with CInt only when the patient's RlEntPac row is written. In
    ''' PACIENTE mode it must therefore hold an integer; the entity path never reads it.
    ''' </summary>
    Private idEntFacturable As String = ""
    ''' <summary>
    ''' Aceptar fills it with the id from CalcularIdMaximo and sets it back to empty if any step
    ''' throws. A caller that finds it empty after the dialog has nothing to pick up.
    ''' </summary>
    Public idNuevoReg As String = ""
    ''' <summary>
    ''' Set only in PACIENTE mode, and only after all three inserts have run.
    ''' </summary>
    Public NombrePaciente As String = ""

    Friend WithEvents lblEntidad As New Label
    Friend WithEvents txtNombre As New TextBox
    Friend WithEvents txtApellido1 As New TextBox
    Friend WithEvents txtApellido2 As New TextBox
    Friend WithEvents TBtnAceptar As New ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TBtnCerrar As New ComponentFactory.Krypton.Toolkit.KryptonButton

    Public Sub New(ByVal pTipo As enumTipoRegistro)
        ' Used for a new entity. The entity id and name stay empty, and the entity path never
        ' reads them.
        Me.New(pTipo, "", "")
    End Sub

    Public Sub New(ByVal pTipo As enumTipoRegistro, ByVal pidEntFacturable As String, ByVal pEntFacturable As String)
        tipoRegistro = pTipo
        idEntFacturable = pidEntFacturable
        Me.ClientSize = New Size(400, 180)
        Me.StartPosition = FormStartPosition.CenterParent
        Dim etiquetas As String()
        ' The patient layout shows the chosen entity on top. The entity layout leaves that label
        ' empty and hides both surname boxes, so only txtNombre is filled, labelled as the company
        ' name.
        If tipoRegistro = enumTipoRegistro.PACIENTE Then
            Me.Text = "Nuevo paciente"
            etiquetas = New String() {"Nombre", "Apellido 1", "Apellido 2"}
            lblEntidad.Text = "Entidad: " & pEntFacturable
        Else
            Me.Text = "Nueva entidad facturable"
            etiquetas = New String() {"Razón social"}
            txtApellido1.Visible = False
            txtApellido2.Visible = False
        End If
        lblEntidad.SetBounds(10, 10, 380, 20)
        Dim cajas As TextBox() = {txtNombre, txtApellido1, txtApellido2}
        ' All three boxes are placed 28 px apart (tops 35, 63, 91), even the hidden ones. A label
        ' is created only for each entry in etiquetas, 3 px below its box's top, so the entity
        ' layout gets one label and the patient layout three.
        For i As Integer = 0 To 2
            cajas(i).SetBounds(110, 35 + i * 28, 280, 22)
            If i < etiquetas.Length Then Me.Controls.Add(New Label With {.Text = etiquetas(i), .Left = 10, .Top = 38 + i * 28, .Width = 95})
        Next
        TBtnAceptar.SetBounds(200, 140, 90, 28) : TBtnAceptar.Text = "Aceptar"
        TBtnCerrar.SetBounds(300, 140, 90, 28) : TBtnCerrar.Text = "Cerrar"
        lblEntidad.Name = "lblEntidad"
        txtNombre.Name = "txtNombre"
        txtApellido1.Name = "txtApellido1"
        txtApellido2.Name = "txtApellido2"
        TBtnAceptar.Name = "TBtnAceptar"
        TBtnCerrar.Name = "TBtnCerrar"
        ' The hidden surname boxes are still added to the form; Visible False is what keeps them
        ' off screen.
        Me.Controls.AddRange(New Control() {lblEntidad, txtNombre, txtApellido1, txtApellido2, TBtnAceptar, TBtnCerrar})
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Dim ngFicha As New NEGFichas.General
        Try
            ' Only the first box is required, so surnames may be empty. On this early exit the
            ' form stays open.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Para poder continuar complete los siguientes datos: " & vbCrLf & "   - " & IIf(tipoRegistro = enumTipoRegistro.PACIENTE, "Nombre", "Razón social"), "Datos incompletos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim conexion As New ConexionSQLSERVER
            If tipoRegistro = enumTipoRegistro.ENTIDADFACTURABLE Then
                ' The id is kept as text for the caller and converted back to an integer for the
                ' parameter.
                idNuevoReg = ngFicha.CalcularIdMaximo("EntFacturable").ToString
                conexion.AgregarParametro("id", CInt(idNuevoReg))
                conexion.AgregarParametro("RazonSocial", txtNombre.Text.Trim)
                conexion.EjecutarSQL("INSERT INTO EntFacturable (idEntFacturable, RazonSocial) VALUES (@id, @RazonSocial)", ConexionSQLSERVER.tipoAcceso.D)
            Else
                idNuevoReg = ngFicha.CalcularIdMaximo("Paciente").ToString
                conexion.AgregarParametro("id", CInt(idNuevoReg))
                conexion.AgregarParametro("Nombre", txtNombre.Text.Trim)
                conexion.AgregarParametro("Apellido1", txtApellido1.Text.Trim)
                conexion.AgregarParametro("Apellido2", txtApellido2.Text.Trim)
                conexion.EjecutarSQL("INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (@id, @Nombre, @Apellido1, @Apellido2)", ConexionSQLSERVER.tipoAcceso.D)
                ' The link uses the new patient id and the entity id passed to the constructor,
                ' with today as start and Activo set to 1. This lets the patient be booked under
                ' that entity straight away.
                conexion.AgregarParametro("idRlEntPac", ngFicha.CalcularIdMaximo("RlEntPac"))
                conexion.AgregarParametro("idEntFacturable", CInt(idEntFacturable))
                conexion.AgregarParametro("idPaciente", CInt(idNuevoReg))
                conexion.AgregarParametro("FecInicio", Date.Today)
                conexion.EjecutarSQL("INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, FecInicio, Activo) VALUES (@idRlEntPac, @idEntFacturable, @idPaciente, @FecInicio, 1)", ConexionSQLSERVER.tipoAcceso.D)
                ' The outer Trim drops spaces left at the end by empty surnames. An empty first
                ' surname still leaves two spaces inside: 'Ana', '', 'Ruiz' gives 'Ana  Ruiz'.
                NombrePaciente = (txtNombre.Text.Trim & " " & txtApellido1.Text.Trim & " " & txtApellido2.Text.Trim).Trim
            End If
            ' DialogResult OK is what tells the caller that idNuevoReg and NombrePaciente hold the
            ' new record.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' The form stays open after the message, so the user can correct the data and press
            ' Aceptar again.
            idNuevoReg = ""
            MessageBox.Show(ex.Message, "TBtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        ' Closing a modal form without setting DialogResult makes ShowDialog return Cancel. Both
        ' public fields keep their empty values.
        Me.Close()
    End Sub
End Class
