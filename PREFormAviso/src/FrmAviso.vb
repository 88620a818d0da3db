Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Data
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Dialog that adds one notice row to the AVISO table for the table and field ids passed to the
''' constructor. The constructor stores those ids and fills the notice-type combo. Accept builds and
''' runs an INSERT from the text box, the selected type and the date pickers, then closes the form.
''' Cancel only closes it. Load and insert errors are shown in a message box, not raised.
''' </summary>
Public Class frmAviso
    Dim idTabla As Integer
    Dim idCfgCampo As Integer
    Dim cadenaSQL As String
    Dim negGeneral As New NEGGeneral.General
    Dim negFichas As New NEGFichas.General
    Dim idAviso As Integer

    Public Sub New(ByVal pidTabla As Integer, ByVal pidCfgCampo As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Both ids are kept in fields because CrearAviso writes them into the insert later.
        idTabla = pidTabla
        idCfgCampo = pidCfgCampo
        txtAviso.Select()
        ' The combo must be filled here, since the insert reads cmbTipoAviso.SelectedValue.
        CargarCombo()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' CrearAviso catches its own exceptions, so the form closes even when the insert fails.
        CrearAviso()
        Me.Close()
    End Sub

    Private Sub CrearAviso()
        Try
            idAviso = negFichas.CalcularIdMaximo("Aviso", Global.NEGGeneral.General.tipoAcceso.insercion)
            Dim Conexion As New DATConSQLServer.ConexionSQLSERVER
            ' Taking .Date drops the time of day. The date is passed as a parameter rather than
            ' joined into the SQL text.
            Conexion.AgregarParametro("FecInicio", dtFechIni.Value.Date)
            ' An unchecked end-date picker means no end date. The else branch writes NULL and adds
            ' no FecFin parameter.
            If dtFechFin.Checked = True Then
                ' Single quotes in the text are doubled, so O'Neil becomes 'O''Neil' in the
                ' statement.
                cadenaSQL = " INSERT INTO AVISO ( IDAVISO,IDTABLA, " & _
                            " IDCFGCAMPO,DESAVISO,IDTIPAVISO, " & _
                            " FecInicio,FecFin) " & _
                            " VALUES ( " & _
                            " " & idAviso & ", " & idTabla & ", " & " " & idCfgCampo & ", " & _
                                      "'" & txtAviso.Text.Replace("'", "''") & "'," & cmbTipoAviso.SelectedValue & ", " & _
                                      " @FecInicio, @FecFin)"
                Conexion.AgregarParametro("FecFin", dtFechFin.Value.Date)
            Else
                cadenaSQL = " INSERT INTO AVISO ( IDAVISO,IDTABLA, " & _
                            " IDCFGCAMPO,DESAVISO,IDTIPAVISO, " & _
                            " FecInicio,FecFin) " & _
                            " VALUES ( " & _
                            " " & idAviso & ", " & idTabla & ", " & " " & idCfgCampo & ", " & _
                                      "'" & txtAviso.Text.Replace("'", "''") & "'," & cmbTipoAviso.SelectedValue & ", " & _
                                      " @FecInicio, NULL)"
            End If
            Conexion.EjecutarSQL(cadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CrearAviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarCombo()
        Try
            ' The selected value of this combo is later inserted as IDTIPAVISO.
            negFichas.CargarCombo("TIPAVISO", "IDTIPAVISO", "DESTIPAVISO", 0, _
                                         cmbTipoAviso, Global.NEGGeneral.General.tipoConsulta.General, Global.NEGGeneral.General.tipoAcceso.insercion)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarCombo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
