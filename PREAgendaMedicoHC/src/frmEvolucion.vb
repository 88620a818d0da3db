Imports System.Windows.Forms
''' <summary>
''' Edits one evolution record: the constructor stores the record id, date and two texts, the Load
''' handler copies them into the controls, and the accept button writes the edited values back with
''' an UPDATE on that id. The fields must be set in the constructor before Load runs, because Load
''' only reads them. The close button discards the edits.
''' </summary>
Public Class frmEvolucion
    Dim Fecha As String
    Dim Evolucion As String
    Dim Exploracion As String
    Dim IdHCEpiEvolucion As Integer
    Dim STRSql As String
    Dim NGSql As New NEGGeneralAdvGrid.SQL

    Public Sub New(ByVal pIdHCEpiEvolucion As Integer, ByVal pFecha As String, ByVal pEvolucion As String, ByVal pExploracion As String)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Fecha = pFecha
        Evolucion = pEvolucion
        Exploracion = pExploracion
        IdHCEpiEvolucion = pIdHCEpiEvolucion
    End Sub
    Private Sub frmEvolucion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtEvoEvolucion.Text = Evolucion
        txtEvoExploracion.Text = Exploracion
        ' An empty date leaves the picker at its default value; any other string is converted
        ' implicitly on assignment.
        If Fecha <> "" Then
            dtEvoFecha.Value = Fecha
        End If
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' Single quotes are doubled so text stays inside the SQL literals, e.g. it's becomes
        ' it''s; the date is inserted as text in the current culture's format.
        STRSql = "UPDATE HCEpiEvolucion SET " _
                        & " Evolucion ='" & Replace(txtEvoEvolucion.Text, "'", "''") & "', " _
                        & " Exploracion ='" & Replace(txtEvoExploracion.Text, "'", "''") & "', " _
                        & " Fecha ='" & dtEvoFecha.Value & "' " _
                        & "WHERE idHCEpiEvolucion= " & IdHCEpiEvolucion
        NGSql.EjecutarSQL(STRSql, NEGGeneralAdvGrid.Grid.tipoAcceso.CodigoSql)
        Me.Close()
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

End Class
