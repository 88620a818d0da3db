' Ficha simple: el registro de una sola tabla (<Tabla>_F_General), con sus campos en SplitContainer1.Panel2
' (Tag = posición de la columna). La abre frmTabla; Aceptar graba el registro y Cerrar borra el nuevo sin grabar.
Partial Public Class FormFichaSimple
    Inherits System.Windows.Forms.Form

    Enum tipestadoPrincipal
        Editar '0
        Nuevo '1
    End Enum

    Public Event Event_TBtnAceptar_Click()
    Public Event Event_TBtnCerrar_Click()

    Private _idTabla As Integer
    Private estPrincipal As Integer
    ''' <summary>
    ''' False cuando Aceptar no ha podido grabar: se anula el cierre que piden después los botones de la ficha.
    ''' </summary>
    Private Continuar As Boolean = True

    Private negocioFichas As New NEGFichas.General
    Private negocioSimple As New NEGFichas.Simple
    Private negocioGeneral As New NEGGeneral.General

    Public Property idTabla()
        Get
            Return _idTabla
        End Get
        Set(ByVal value)
            _idTabla = value
        End Set
    End Property

    Public Property estadoPrincipal()
        Get
            Return estPrincipal
        End Get
        Set(ByVal value)
            estPrincipal = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Try
            InitializeComponent()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Constructor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub CargaFormulario(ByVal dtSeguridadUsuario As DataTable, ByVal idUsuarioActual As Integer)
        Try
            dtSeguridadUsuarioFicha = dtSeguridadUsuario
            ' Un registro nuevo se inserta con su id antes de rellenar los campos desde él.
            If estadoPrincipal = tipestadoPrincipal.Nuevo Then
                idTabla = negocioFichas.CalcularIdMaximo(negocioGeneral.DameNombres(Me.Name, NEGGeneral.General.tipNombre.caso), NEGGeneral.General.tipoAcceso.modificar)
                negocioFichas.insertarId(negocioGeneral.DameNombres(Me.Name, 0), idTabla)
            End If
            negocioSimple.RellenarText(Me, idTabla)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cargar Formulario", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Continuar = validarDatosCabecera()
        If Continuar = False Then
            Exit Sub
        End If
        estadoPrincipal = tipestadoPrincipal.Editar
        negocioSimple.GrabarDatos(idTabla, "text", negocioGeneral.DameNombres(Me.Name, 0), "campopadre", SplitContainer1, Me.Name.ToString)
        Try
            RaiseEvent Event_TBtnAceptar_Click()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lanzar evento Event_TBtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Continuar = True
        ' El registro nuevo que no se ha aceptado se borra.
        If estadoPrincipal = tipestadoPrincipal.Nuevo Then
            negocioGeneral.EliminarRelacion(negocioGeneral.DameNombres(Me.Name, NEGGeneral.General.tipNombre.caso), idTabla, -1)
        End If
        Try
            RaiseEvent Event_TBtnCerrar_Click()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lanzar evento Event_TBtnCerrar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Un campo obligatorio vacío se avisa (TextBoxEx.validar) y no deja grabar.
    ''' </summary>
    Private Function validarDatosCabecera() As Boolean
        For Each ctl As Control In SplitContainer1.Panel2.Controls
            If TypeOf ctl Is CLPTextBox.TextBoxEx AndAlso CType(ctl, CLPTextBox.TextBoxEx).validar() Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub FormFichaSimple_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Continuar = False Then
            e.Cancel = True
            Continuar = True
        End If
    End Sub
End Class
