Imports DATConSQLServer

''' <summary>
''' Base de los diálogos de alta de la historia clínica (diagnóstico, episodio, medicamento): una columna de
''' casillas con su etiqueta, Aceptar (graba con Grabar y cierra con OK) y Cancelar.
''' </summary>
Public Class DialogoAlta
    Inherits System.Windows.Forms.Form

    Protected Conexion As New ConexionSQLSERVER
    Protected WithEvents btnAceptar As New Button With {.Name = "btnAceptar", .Text = "Aceptar", .Width = 90}
    Protected WithEvents btnCancelar As New Button With {.Name = "btnCancelar", .Text = "Cancelar", .Width = 90, .DialogResult = DialogResult.Cancel}
    Private siguienteY As Integer = 12

    ''' <summary>Id del registro creado al aceptar.</summary>
    Public idNuevo As Integer

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        Width = 460
        CancelButton = btnCancelar
    End Sub

    Protected Function Casilla(Of T As Control)(ByVal etiqueta As String, ByVal control As T, Optional ByVal alto As Integer = 22) As T
        Controls.Add(New Label With {.Text = etiqueta, .Left = 12, .Top = siguienteY + 3, .Width = 120})
        control.Left = 135
        control.Top = siguienteY
        control.Width = 290
        control.Height = alto
        Controls.Add(control)
        siguienteY += alto + 8
        Return control
    End Function

    Protected Sub Botones()
        btnAceptar.Left = 240
        btnCancelar.Left = 335
        btnAceptar.Top = siguienteY + 8
        btnCancelar.Top = siguienteY + 8
        Controls.Add(btnAceptar)
        Controls.Add(btnCancelar)
        ClientSize = New Size(440, siguienteY + 48)
    End Sub

    Protected Function Lista(ByVal sql As String) As DataTable
        Return Conexion.CargarDataTable(sql, ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

    Protected Function SiguienteId(ByVal tabla As String) As Integer
        Return CInt(Lista("SELECT ISNULL(MAX(id" & tabla & "), 0) + 1 FROM " & tabla).Rows(0)(0))
    End Function

    ''' <summary>Comprueba los datos; False deja el diálogo abierto.</summary>
    Protected Overridable Function Validar() As Boolean
        Return True
    End Function

    ''' <summary>Inserta el registro nuevo y deja su id en idNuevo.</summary>
    Protected Overridable Sub Grabar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        Try
            If Not Validar() Then Exit Sub
            Grabar()
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
