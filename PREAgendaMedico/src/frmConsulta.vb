Imports NEGGeneralAdvGrid
Imports NEGGeneral
Imports NEGFichas

Public Class frmConsulta

    Private NGSql As New SQL
    Private NGFicha As New NEGFichas.General
    ''' <summary>
    ''' Set once in the constructor: the id filters the PerConsulta and AGECITA rows, and the name
    ''' is shown in lblProfesional on load.
    ''' </summary>
    Private idPersonal As Int32
    Private Personal As String
    Private idPerConsulta As Int32

    Public Sub New(ByVal pidPersonal As Int32, ByVal pPersonal As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        idPersonal = pidPersonal
        Personal = pPersonal

    End Sub

    Private Sub frmConsulta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cargarCombos(cmbTipSala)
        lblProfesional.Text = Personal
    End Sub

    ''' <summary>
    ''' The combo's CbBuscarEntidad names the table to read; display and value columns are that name
    ''' prefixed with "Des" and "id", e.g. TipSala gives DesTipSala and idTipSala. On failure a
    ''' message is shown and the combo stays unbound.
    ''' </summary>
    Private Sub cargarCombos(ByVal combo As CLPComboBox.ComboBoxEx)
        Try
            combo.DisplayMember = "Des" + combo.CbBuscarEntidad
            combo.ValueMember = "id" + combo.CbBuscarEntidad
            combo.DataSource = NGSql.EjecutarSelect("SELECT * FROM " + combo.CbBuscarEntidad)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Dim dtPerCosulta As DataTable = New DataTable()
        Dim strSql As String

        ' Both updates below take the room id from the selected item, so a selection is required
        ' before anything is written.
        If cmbTipSala.SelectedItem Is Nothing Then
            MessageBox.Show("Seleccione una sala.", "Consulta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        dtPerCosulta = NGSql.EjecutarSelect("Select * from PerConsulta WHERE idPersonal=" & idPersonal)

        ' With no PerConsulta row for this professional, one is created first so the following
        ' UPDATE has a row to change.
        If (dtPerCosulta.Rows.Count = 0) Then
            idPerConsulta = NGFicha.CalcularIdMaximo("PerConsulta")
            NGFicha.insertarId("PerConsulta", "Personal", idPersonal, idPerConsulta)
        End If

        strSql = " UPDATE PerConsulta  SET idTipSala=" & cmbTipSala.SelectedItem(0).ToString _
               & "  WHERE idPersonal =" & idPersonal

        NGSql.EjecutarSQL(strSql)

        'actualizar consulta para todas las citas
        strSql = "UPDATE AGECITA  SET   IDTIPSALA = " & cmbTipSala.SelectedItem(0).ToString _
        & " WHERE(idPersonal = " & idPersonal _
        & " ) AND AGECITA.Fecha >='" & DateTime.Now.ToShortDateString & "'"

        ' Only appointments of this professional dated from today onward, compared as a short date
        ' string, receive the new room type.
        NGSql.EjecutarSQL(strSql)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without writing anything.
    ''' </summary>
    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub


End Class
