' Loads and saves the personal and family history text for one clinical-history id passed to the
' constructor. On load it reads the existing HCAntecedentes row, or creates one when none exists,
' and Accept writes both text boxes back to that row before closing.
Imports NEGGeneralAdvGrid
Public Class frmAntecedentes
    Dim IdHC As Integer
    ''' <summary>
    ''' Set only in Load; the UPDATE in Accept targets this key, so Load must run first.
    ''' </summary>
    Dim idHCAntecedentes As Integer
    Dim STRSql As String
    Dim NGSql As New SQL
    Dim NGFicha As New NEGFichas.General

    Sub New(ByVal pIdHC As Integer)
        InitializeComponent()
        IdHC = pIdHC
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        ' Doubling single quotes keeps the text inside the SQL literal, e.g. O'Neil becomes
        ' 'O''Neil'.
        STRSql = "UPDATE HCAntecedentes SET  AntPersonales ='" & Replace(txtAntPersonales.Text, "'", "''") & "', " & _
                         " AntFamiliares ='" & Replace(txtAntFamiliares.Text, "'", "''") & "'" & _
                         " WHERE idHCAntecedentes= " & idHCAntecedentes
        NGSql.EjecutarSQL(STRSql, CType(0, Grid.tipoAcceso))
        Me.Close()
    End Sub

    Private Sub frmAntecedentes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TablaAux As New DataTable
        TablaAux = NGSql.EjecutarSelect("Select * from HCAntecedentes WHERE idHC=" & IdHC, CType(0, Grid.tipoAcceso))
        If TablaAux.Rows.Count > 0 Then
            ' Reads by position: column 0 is the key, 2 personal and 3 family history, so
            ' reordering the table's columns breaks this.
            idHCAntecedentes = CInt(TablaAux.Rows(0)(0).ToString)
            txtAntPersonales.Text = TablaAux.Rows(0)(2).ToString
            txtAntFamiliares.Text = TablaAux.Rows(0)(3).ToString
        Else
            ' With no row yet, one is inserted right away so Accept has a row to update; closing
            ' without Accept still leaves it.
            idHCAntecedentes = NGFicha.CalcularIdMaximo("HCAntecedentes", CType(0, NEGGeneral.General.tipoAcceso))
            NGFicha.insertarId("HCAntecedentes", "HC", IdHC, idHCAntecedentes)
            txtAntPersonales.Text = ""
            txtAntFamiliares.Text = ""
        End If
    End Sub


End Class
