Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports NEGGeneral.General
Imports DATConSQLServer.ConexionSQLSERVER

Public Class Financiero

#Region " Varible "
    ''' <summary>
    ''' Data-access object used directly for whole-table loads (CargarDataTable), for the UPDATE
    ''' that GrabarDatos builds, for the SYSCOLUMNS lookups in RellenarText and for the
    ''' parameterised description query in PrecioCntFacturable. Most other queries go through
    ''' negFichas instead.
    ''' </summary>
    Private Conexion As New DATConSQLServer.ConexionSQLSERVER
    ''' <summary>
    ''' Used only by RellenarText, where DameNombres turns the form's name into the name of its main
    ''' table.
    ''' </summary>
    Private negocioGen As New NEGGeneral.General
    ''' <summary>
    ''' Scratch buffer for SQL text shared by most methods. Each method overwrites it before use, so
    ''' its value carries no meaning from one call to the next. FechasVencimientoFactura and
    ''' ObservacionesAlbaran declare a local of the same name that hides it.
    ''' </summary>
    Private CadenaSQL As String
    ''' <summary>
    ''' Business-layer helper through which most queries run (EjecutarSelect, EjecutarSQL). It also
    ''' supplies RellenarAdodc, CargarCombo, CalcularIdMaximo, FormatoSql and the counter-format
    ''' helpers that ValidarContador uses.
    ''' </summary>
    Private negFichas As New General
    ' Variable que determina con cuantos decimales se va a trabajar
    Private decCompra As Integer = 2 ' Compras
    ''' <summary>
    ''' Decimal places for sale amounts. It starts at 2 and the constructor may replace it from
    ''' CfgEmpresa. Together with decCompra it is read only by the two CalcularLineaFinanciero
    ''' overloads, which choose one of the two according to their Entidad argument.
    ''' </summary>
    Private decVenta As Integer = 2 ' Ventas
    ''' <summary>
    ''' Flag written by ComprobarEnlazarFormaCondicionPago and read by EnlazarFormaCondicionPago. It
    ''' keeps its last value until the next ComprobarEnlazarFormaCondicionPago call. Calling that
    ''' method first for a client without payment data is therefore what silences the warning in
    ''' EnlazarFormaCondicionPago.
    ''' </summary>
    Private SinFilas As Boolean
#End Region

#Region " Enumeraciones "
    ''' <summary>
    ''' Only two distinct values exist, 0 and 1; every other member is an alias for one of them. The
    ''' Select Case in CalcularLineaFinanciero tests values, not names. Passing Cliente, Venta,
    ''' Factura or FAVENTAS therefore behaves exactly like VENTAS, and Compra or Proveedor behaves
    ''' like COMPRAS.
    ''' </summary>
    Public Enum Entidad
        VENTAS = 0
        COMPRAS = 1
        Venta = VENTAS
        Compra = COMPRAS
        Cliente = VENTAS
        Proveedor = COMPRAS
        Factura = VENTAS
        FAVENTAS = VENTAS
    End Enum
#End Region

#Region " Constructor "

    ''' <summary>
    ''' Loads the company's decimal settings once per instance. If any step fails, the defaults of 2
    ''' remain for every setting not yet assigned at that point.
    ''' </summary>
    Public Sub New()
        Try
            Dim dt As New DataTable
            ' Column 0 is sales decimals and column 1 is purchase decimals. The assignments below
            ' rely on this order, so reordering the SELECT list would swap the two settings.
            CadenaSQL = "SELECT DecimalesVenta,DecimalesCompra FROM CfgEmpresa"
            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            ' Only a configuration table with exactly one row is used. Zero rows or several rows
            ' leave both defaults untouched.
            If dt.Rows.Count = 1 Then
                ' ToString turns DBNull into an empty string, so a null in either column exits
                ' here. Both settings then keep their defaults, even when the other column held a
                ' valid value.
                If dt.Rows(0).Item(0).ToString = "" Or dt.Rows(0).Item(1).ToString = "" Then
                    Exit Sub
                End If
                If dt.Rows(0).Item(0) Is DBNull.Value Or dt.Rows(0).Item(1).ToString Is DBNull.Value Then Exit Sub
                ' Option Strict Off lets the cell convert implicitly to Integer. A value that
                ' cannot convert raises an exception, which the Catch below reports.
                decVenta = dt.Rows(0).Item(0)
                decCompra = dt.Rows(0).Item(1)
            End If
        Catch ex As Exception
            ' The error is only shown and never rethrown. Construction always completes, and
            ' callers get an instance with whatever decimal values were in place when the failure
            ' happened.
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

#Region " Grabar Datos "
    '------------------------------------------------------------------------------------
    'Procedimiento: GRABARDATOS
    'Fecha de modificación:06/04/2006
    'Objetivo:GUARDAR LOS DATOS DE LA TABLA DE CABECERA.
    '------------------------------------------------------------------------------------
    Public Sub GrabarDatos(ByVal IdDatos As Long, _
                           ByVal NombreControl As String, _
                           ByVal TablaACargar As String, _
                           ByVal CampoPadre As String, _
                           ByVal splitCabecera As SplitContainer, _
                           ByVal nombreForm As String, _
                           ByVal panelCamposFinancieros As System.Windows.Forms.Panel)

        ' Typed as Object so the loops can hold any control and read Name and Tag through late
        ' binding, which Option Strict Off allows.
        Dim Control As New Object
        Dim dt As New DataTable
        Dim sqlcontroles As String
        Dim nombreControlpadre As String
        Try
            ' The whole table is loaded only to give RellenarAdodc the column schema and to read
            ' the first column's caption. That caption becomes the key column of the WHERE clause.
            dt = Conexion.CargarDataTable("Select * From " & TablaACargar & " ", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura)
            ' The statement starts as "UPDATE table SET " and grows by one fragment per accepted
            ' control. Each fragment comes from RellenarAdodc and is expected to end with a
            ' separator character, which the trimming step after both loops removes from the last
            ' one.
            sqlcontroles = "UPDATE " & TablaACargar & " SET "
            ' First pass: the header controls in the right panel of the split container. Controls
            ' are matched by type, and anything that is not one of the four handled types is
            ' ignored.
            For Each Control In splitCabecera.Panel2.Controls()
                If TypeOf Control Is CLPTextBox.TextBoxEx Then
                    ' A text box with an empty Tag is not bound to a column, so it is skipped and
                    ' adds nothing to the SET list.
                    If CType(Control, Windows.Forms.Control).Tag <> "" Then
                        ' validar runs before the value is read, so whatever normalisation it
                        ' applies to the text is what gets written.
                        CType(Control, CLPTextBox.TextBoxEx).validar()
                        ' Name filter: the control name, minus the length of its Tag and one
                        ' separator character, must equal NombreControl, ignoring case. With
                        ' NombreControl "Cabecera", a control "Cabecera_3" with Tag "3" keeps
                        ' Left(10 - 2) = "Cabecera" and is included, while "Detalle_3" is not.
                        If UCase(Microsoft.VisualBasic.Left(Control.Name, (Control.Name.Length - (CType(Control, CLPTextBox.TextBoxEx).Tag.length + 1)))) = UCase(NombreControl) Then
                            ' A result of "Pendiente" from RellenarAdodc means the field is left
                            ' out of this UPDATE. Any other result is obtained again by the second
                            ' call and appended as the SET fragment.
                            If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf Control Is CLPCheckBox.CheckBoxEx Then
                    ' Check boxes use the same Tag and name filter as text boxes, but without a
                    ' validar step.
                    If CType(Control, Windows.Forms.Control).Tag <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(Control.Name, (Control.Name.Length - (CType(Control, CLPCheckBox.CheckBoxEx).Tag.length + 1)))) = UCase(NombreControl) Then
                            If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf Control Is CLPComboBox.ComboBoxEx Then
                    ' Combo boxes are selected by having a lookup entity in CbBuscarEntidad, not
                    ' by Tag or name. Every such combo in the panel therefore contributes to the
                    ' UPDATE.
                    If CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad <> "" Then
                        nombreControlpadre = CType(Control, Windows.Forms.Control).Name
                        If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                ElseIf TypeOf Control Is System.Windows.Forms.DateTimePicker Then
                    ' Date pickers are filtered by the name rule only. Their Tag length is still
                    ' needed to cut the suffix off the name.
                    If UCase(Microsoft.VisualBasic.Left(Control.Name, (Control.Name.Length - (CType(Control, DateTimePicker).Tag.length + 1)))) = UCase(NombreControl) Then
                        If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm.ToString, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                End If
            Next
            ' Second pass over the financial-fields panel with the same rules. Header fields and
            ' financial fields therefore end up in a single UPDATE of the same row.
            For Each Control In panelCamposFinancieros.Controls()
                If TypeOf Control Is CLPTextBox.TextBoxEx Then
                    If CType(Control, Windows.Forms.Control).Tag <> "" Then
                        CType(Control, CLPTextBox.TextBoxEx).validar()
                        If UCase(Microsoft.VisualBasic.Left(Control.Name, (Control.Name.Length - (CType(Control, CLPTextBox.TextBoxEx).Tag.length + 1)))) = UCase(NombreControl) Then
                            If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf Control Is CLPCheckBox.CheckBoxEx Then
                    If CType(Control, Windows.Forms.Control).Tag <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(Control.Name, (Control.Name.Length - (CType(Control, CLPCheckBox.CheckBoxEx).Tag.length + 1)))) = UCase(NombreControl) Then
                            If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf Control Is CLPComboBox.ComboBoxEx Then
                    If CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad <> "" Then
                        nombreControlpadre = CType(Control, Windows.Forms.Control).Name
                        If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                ElseIf TypeOf Control Is System.Windows.Forms.DateTimePicker Then
                    If UCase(Microsoft.VisualBasic.Left(Control.Name, (Control.Name.Length - (CType(Control, DateTimePicker).Tag.length + 1)))) = UCase(NombreControl) Then
                        If negFichas.RellenarAdodc(dt, Control, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            sqlcontroles = sqlcontroles & negFichas.RellenarAdodc(dt, Control, nombreForm.ToString, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                End If
            Next
            ' Drops the final character, which is the separator left after the last fragment, so
            ' the SET list ends cleanly before WHERE.
            sqlcontroles = Microsoft.VisualBasic.Left(sqlcontroles, sqlcontroles.Length - 1)
            ' The row is identified by the first column of the loaded table, using its caption.
            ' For a table whose first column is idCabecera and an IdDatos of 15, the statement
            ' ends in "WHERE idCabecera = 15".
            sqlcontroles = sqlcontroles & " WHERE " & dt.Columns(0).Caption.ToString & " = " & IdDatos
            ' Executes the assembled UPDATE as a single statement, covering the fields of both
            ' panels at once.
            Conexion.EjecutarSQL(sqlcontroles, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura)
        Catch ex As Exception
            ' The error is only displayed; the button the user presses is not read and the method
            ' returns normally. Callers therefore cannot tell whether the row was saved.
            MessageBox.Show(ex.Message, "Grabar datos", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Rellenar Text "
    '------------------------------------------------------------------------------------
    'Procedimiento: RELLENARTEXT
    'Fecha de modificación:24/03/2006
    'Objetivo:RELLENAR LOS DATOS DE LA TABLA DE CABECERA.
    '------------------------------------------------------------------------------------

    Public Function RellenarText(ByVal NomForm As Windows.Forms.Form, _
                                 ByVal id As Long, _
                                 ByVal splitPanelFinanciero As System.Windows.Forms.SplitContainer) As Boolean
        ' Variables
        Dim idCombo As Integer
        ' Table that a lookup text box reads from. For foreign keys to type tables it may be
        ' rewritten by the IDTIP rule below.
        Dim NombreTabla As String
        ' Column name found at run time in SYSCOLUMNS and then placed directly into the next
        ' SELECT.
        Dim Columna As String
        ' One-based column position (SYSCOLUMNS.COLID). It is always computed as a zero-based
        ' setting on the control plus one.
        Dim CampoTabla As Integer
        ' Controles
        Dim Control As New Object
        Dim Control2 As New Object
        Dim Control3 As New Object
        ' These three variables only serve as loop variables for the nested walk over split
        ' containers. The instances created here are replaced on the first iteration.
        Dim SplitMain As New SplitContainer
        Dim SplitSecundario As New SplitContainer
        Dim SplitTerciario As New SplitContainer

        Dim nombreTablaPrincipal As String
        ' Main table name derived from the form name. Every key filter below uses "id" + this
        ' name; a table FaVenta, for example, is filtered on idFaVenta.
        nombreTablaPrincipal = negocioGen.DameNombres(NomForm.Name, NEGGeneral.General.tipNombre.Tabla)

        ' Late-bound loop variable for the children of the financial split container; only its
        ' Name is read before its Controls are walked.
        Dim Control5 As New Object

        Dim panel As New System.Windows.Forms.Panel


        'Rellenar datos de entidades relacionadas con la cabecera
        Try

            ' Each loop variable is typed SplitContainer. The walk therefore expects the form, the
            ' right panel of each top-level container and the left panel of each second-level
            ' container to hold only split containers. Any other control raises an
            ' InvalidCastException, the Catch below handles it, and the method returns False.
            For Each SplitMain In NomForm.Controls

                For Each SplitSecundario In SplitMain.Panel2.Controls

                    For Each SplitTerciario In SplitSecundario.Panel1.Controls
                        ' Only the first child of the left panel is examined. If it is not named
                        ' "SplitContainer4" the loop ends here, and if it is, the Exit For after
                        ' its controls ends the loop.
                        If SplitTerciario.Name <> "SplitContainer4" Then
                            Exit For
                        End If
                        ' Each control in the right panel of that container is filled from the
                        ' main-table row whose key equals id.
                        For Each Control In SplitTerciario.Panel2.Controls

                            If TypeOf (Control) Is CLPTextBox.TextBoxEx Then
                                ' A text box with a lookup entity and no Tag shows a value taken
                                ' from a related table, not from a column of the main table.
                                If CType(Control, CLPTextBox.TextBoxEx).CbBuscarEntidad <> "" And CType(Control, CLPTextBox.TextBoxEx).Tag = "" Then
                                    ' CbBuscarPosicion is zero-based while SYSCOLUMNS.COLID starts
                                    ' at 1. Position 1 therefore selects the column whose COLID is
                                    ' 2.
                                    CampoTabla = CType(Control, CLPTextBox.TextBoxEx).CbBuscarPosicion + 1
                                    NombreTabla = CType(Control, CLPTextBox.TextBoxEx).CbBuscarEntidad.ToString
                                    ' Buscando el nombre de la columna de la tabla padre
                                    CadenaSQL = " SELECT name  " & _
                                              " FROM SYSCOLUMNS" & _
                                              "  WHERE COLID= " & CampoTabla & _
                                              "  AND id =  ( SELECT ID" & _
                                              "  FROM SYSOBJECTS" & _
                                              "  WHERE NAME='" & NombreTabla & "')"
                                    ' Rows(0) is read without checking the row count. An unknown
                                    ' table or column position raises an exception, which ends the
                                    ' whole fill with False.
                                    Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                                    ' A column whose name starts with "IDTIP" (in any case) points
                                    ' to a type table. For "idTipPago", Right keeps all but the
                                    ' first two characters, "TipPago"; that becomes the table, and
                                    ' "DesTipPago" becomes the column that is read.
                                    If Microsoft.VisualBasic.Left(Columna, 5).ToUpper = "IDTIP" Then
                                        Columna = Microsoft.VisualBasic.Right(Columna, Columna.Length - 2)
                                        NombreTabla = Columna
                                        Columna = "Des" & Columna

                                    End If

                                    ' Reads the related value through the main row. For
                                    ' NombreTabla "TipPago", main table "FaVenta" and id 7, the
                                    ' query is SELECT DesTipPago FROM TipPago WHERE idTipPago =
                                    ' (SELECT idTipPago FROM FaVenta WHERE idFaVenta=7). The main
                                    ' table must therefore have a column named "id" + NombreTabla.
                                    CadenaSQL = " SELECT " & Columna & " " & _
                                            " FROM " & NombreTabla & _
                                            " WHERE id" & NombreTabla & " = " & _
                                            " (SELECT id" & NombreTabla & " " & _
                                            " FROM " & nombreTablaPrincipal & " " & _
                                            " WHERE id" & nombreTablaPrincipal & "=" & id & ") "
                                    ' The query runs once to test for a row and again to read it.
                                    ' Without a row the text box keeps its current text.
                                    If Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows.Count > 0 Then
                                        CType(Control, CLPTextBox.TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                                    End If

                                ElseIf CType(Control, Windows.Forms.Control).Tag <> "" Then
                                    ' Tag is an Object; Option Strict Off converts it to a number
                                    ' for the addition, so a Tag of "4" gives COLID 5.
                                    CampoTabla = CType(Control, Windows.Forms.Control).Tag + 1

                                    ' Buscando el nombre de la columna de la tabla padre
                                    CadenaSQL = "SELECT name " & _
                                             " FROM SYSCOLUMNS" & _
                                             " WHERE COLID= " & CampoTabla & _
                                             " AND id = ( SELECT ID" & _
                                             " FROM SYSOBJECTS" & _
                                             " WHERE NAME='" & nombreTablaPrincipal & "')"
                                    Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                                    CadenaSQL = " SELECT " & Columna & " " & _
                                          " FROM " & nombreTablaPrincipal & " " & _
                                          " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                                    ' Unlike the lookup case, there is no row check here. An id
                                    ' with no row in the main table raises an exception, and the
                                    ' method returns False.
                                    CType(Control, CLPTextBox.TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                                End If

                            ElseIf TypeOf (Control) Is CLPComboBox.ComboBoxEx Then

                                ' For combos the Tag also gives the main-table column; that column
                                ' holds the id of the entry to select.
                                CampoTabla = CType(Control, Windows.Forms.Control).Tag + 1
                                ' Buscando el nombre de la columna de la tabla padre
                                CadenaSQL = "SELECT name " & _
                                        " FROM SYSCOLUMNS" & _
                                        " WHERE COLID= " & CampoTabla & _
                                        " AND id = ( SELECT ID" & _
                                        "   FROM SYSOBJECTS" & _
                                        "  WHERE NAME='" & nombreTablaPrincipal & "')"

                                Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                                CadenaSQL = " SELECT " & Columna & " " & _
                                       "  FROM " & nombreTablaPrincipal & " " & _
                                       " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                                ' The stored id is written to Text first, only so that it can be
                                ' read back as the numeric id below.
                                CType(Control, Windows.Forms.ComboBox).Text = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                                If CType(Control, Windows.Forms.ComboBox).Text.ToString <> "" Then
                                    ' Implicit conversion of the text to Integer. A non-numeric
                                    ' value throws and ends the fill with False.
                                    idCombo = CType(Control, Windows.Forms.ComboBox).Text
                                Else
                                    ' A null or empty column becomes 0, and that is the id passed
                                    ' to CargarCombo.
                                    idCombo = 0
                                End If
                                ' The combo is reloaded from the table named by CbBuscarEntidad,
                                ' using the columns "id" + entity and "des" + entity, with idCombo
                                ' as the id argument. An entity "TipIva", for example, uses
                                ' idTipIva and desTipIva.
                                negFichas.CargarCombo(CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString, "id" & CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString, "des" & CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString, idCombo, CType(Control, CLPComboBox.ComboBoxEx), NEGGeneral.General.tipoConsulta.SoloLectura, NEGGeneral.General.tipoAcceso.SoloLectura)

                            ElseIf TypeOf (Control) Is System.Windows.Forms.DateTimePicker Then
                                CampoTabla = CType(Control, Windows.Forms.Control).Tag + 1
                                ' Buscando el nombre de la columna de la tabla padre
                                CadenaSQL = "SELECT name " & _
                                        " FROM SYSCOLUMNS" & _
                                        " WHERE COLID= " & CampoTabla & _
                                        " AND id = ( SELECT ID" & _
                                        " FROM SYSOBJECTS" & _
                                        " WHERE NAME='" & nombreTablaPrincipal & "')"
                                Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                                CadenaSQL = " SELECT " & Columna & " " & _
                                    " FROM " & nombreTablaPrincipal & " " & _
                                    " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                                ' An empty value leaves the picker unchanged; only a non-empty
                                ' value goes through CDate.
                                If Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString <> "" Then
                                    ' Time-only pickers receive the value through Text, and all
                                    ' others through Value. The latter are also marked Checked, so
                                    ' a picker with a check box shows the stored date as set.
                                    If CType(Control, DateTimePicker).Format = DateTimePickerFormat.Time Then
                                        CType(Control, DateTimePicker).Text = CDate(Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString)
                                    Else
                                        CType(Control, DateTimePicker).Value = CDate(Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString)
                                        CType(Control, DateTimePicker).Checked = True
                                    End If
                                End If
                            ElseIf TypeOf (Control) Is CLPCheckBox.CheckBoxEx Then

                                ' Check boxes follow the same rule: Tag + 1 is the COLID of their
                                ' column in the main table.
                                CampoTabla = CType(Control, Windows.Forms.Control).Tag + 1
                                ' Buscando el nombre de la columna de la tabla padre
                                CadenaSQL = "SELECT name " & _
                                        " FROM SYSCOLUMNS" & _
                                        " WHERE COLID= " & CampoTabla & _
                                        " AND id = ( SELECT ID" & _
                                        " FROM SYSOBJECTS" & _
                                        " WHERE NAME='" & nombreTablaPrincipal & "')"
                                Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                                CadenaSQL = " SELECT " & Columna & " " & _
                                  " FROM " & nombreTablaPrincipal & " " & _
                                  " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                                If Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows.Count > 0 Then
                                    ' The raw cell is assigned to Checked, and Option Strict Off
                                    ' converts bit or numeric values. A null value fails to
                                    ' convert and ends the fill with False.
                                    CType(Control, Janus.Windows.EditControls.UICheckBox).Checked = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0)
                                End If
                            End If

                        Next
                        ' Leaves after the first container has been processed, so no later child
                        ' of the left panel is ever visited.
                        Exit For
                    Next
                Next

            Next

            'Rellenando Financieros

            For Each Control5 In splitPanelFinanciero.Panel2.Controls
                ' Inside the right panel of the financial split container, only the child named
                ' "Panel1" is filled; other children are skipped.
                If Control5.Name = "Panel1" Then

                    For Each Control In Control5.Controls

                        ' Same rules as for the header, with two differences: lookup text boxes
                        ' here do not get the IDTIP rewrite, and every text box that is not a
                        ' lookup box is treated as Tag-bound.
                        If TypeOf (Control) Is CLPTextBox.TextBoxEx Then
                            ' A lookup text box reads from the related table named by
                            ' CbBuscarEntidad, taking the column at CbBuscarPosicion + 1.
                            If CType(Control, CLPTextBox.TextBoxEx).CbBuscarEntidad <> "" And CType(Control, CLPTextBox.TextBoxEx).Tag = "" Then
                                CampoTabla = CType(Control, CLPTextBox.TextBoxEx).CbBuscarPosicion + 1
                                NombreTabla = CType(Control, CLPTextBox.TextBoxEx).CbBuscarEntidad.ToString
                                ' Buscando el nombre de la columna de la tabla padre
                                CadenaSQL = " SELECT name  " & _
                                          " FROM SYSCOLUMNS" & _
                                          "  WHERE COLID= " & CampoTabla & _
                                          "  AND id =  ( SELECT ID" & _
                                          "  FROM SYSOBJECTS" & _
                                          "  WHERE NAME='" & NombreTabla & "')"
                                Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                                ' Same nested query as in the header. The main table must hold an
                                ' "id" + NombreTabla column, and a missing related row leaves the
                                ' text unchanged.
                                CadenaSQL = " SELECT " & Columna & " " & _
                                        " FROM " & NombreTabla & _
                                        " WHERE id" & NombreTabla & " = " & _
                                        " (SELECT id" & NombreTabla & " " & _
                                        " FROM " & nombreTablaPrincipal & " " & _
                                        " WHERE id" & nombreTablaPrincipal & "=" & id & ") "
                                If Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows.Count > 0 Then
                                    CType(Control, CLPTextBox.TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                                End If

                            Else
                                ' Every non-lookup text box in this panel reaches this branch, so
                                ' each one needs a numeric Tag for the column lookup to succeed.
                                CampoTabla = CType(Control, CLPTextBox.TextBoxEx).Tag + 1
                                ' Buscando el nombre de la columna de la tabla padre
                                CadenaSQL = "SELECT name " & _
                                         " FROM SYSCOLUMNS" & _
                                         " WHERE COLID= " & CampoTabla & _
                                         " AND id = ( SELECT ID" & _
                                         " FROM SYSOBJECTS" & _
                                         " WHERE NAME='" & nombreTablaPrincipal & "')"
                                Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                                CadenaSQL = " SELECT " & Columna & " " & _
                                      " FROM " & nombreTablaPrincipal & " " & _
                                      " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                                CType(Control, CLPTextBox.TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                            End If
                        ElseIf TypeOf (Control) Is CLPComboBox.ComboBoxEx Then

                            ' The main-table column at Tag + 1 stores the entry id, which is
                            ' loaded into Text and then passed to CargarCombo, as for the header
                            ' combos.
                            CampoTabla = CType(Control, CLPComboBox.ComboBoxEx).Tag + 1
                            ' Buscando el nombre de la columna de la tabla padre
                            CadenaSQL = "SELECT name " & _
                                    " FROM SYSCOLUMNS" & _
                                    " WHERE COLID= " & CampoTabla & _
                                    " AND id = ( SELECT ID" & _
                                    "   FROM SYSOBJECTS" & _
                                    "  WHERE NAME='" & nombreTablaPrincipal & "')"
                            Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                            CadenaSQL = " SELECT " & Columna & " " & _
                                   "  FROM " & nombreTablaPrincipal & " " & _
                                   " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                            CType(Control, ComboBox).Text = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString
                            If CType(Control, Windows.Forms.ComboBox).Text.ToString <> "" Then
                                ' Same implicit Integer conversion as in the header; an empty
                                ' value takes the Else branch and yields 0.
                                idCombo = CType(Control, Windows.Forms.ComboBox).Text
                            Else
                                idCombo = 0
                            End If

                            negFichas.CargarCombo(CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString, "id" & CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString, "des" & CType(Control, CLPComboBox.ComboBoxEx).CbBuscarEntidad.ToString, idCombo, CType(Control, CLPComboBox.ComboBoxEx), NEGGeneral.General.tipoConsulta.SoloLectura, NEGGeneral.General.tipoAcceso.SoloLectura)


                        ElseIf TypeOf (Control) Is System.Windows.Forms.DateTimePicker Then
                            ' For date pickers in this panel, Value is set without the Time-format
                            ' branch and without setting Checked, unlike the header pickers.
                            CampoTabla = CType(Control, DateTimePicker).Tag + 1
                            ' Buscando el nombre de la columna de la tabla padre
                            CadenaSQL = "SELECT name " & _
                                    " FROM SYSCOLUMNS" & _
                                    " WHERE COLID= " & CampoTabla & _
                                    " AND id = ( SELECT ID" & _
                                    " FROM SYSOBJECTS" & _
                                    " WHERE NAME='" & nombreTablaPrincipal & "')"
                            Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                            CadenaSQL = " SELECT " & Columna & " " & _
                                " FROM " & nombreTablaPrincipal & " " & _
                                " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                            ' Only a non-empty value is applied, so a null date leaves the
                            ' picker's current value in place.
                            If Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString <> "" Then

                                CType(Control, DateTimePicker).Value = CDate(Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString)

                            End If
                        ElseIf TypeOf (Control) Is CLPCheckBox.CheckBoxEx Then
                            ' Check boxes take the column value directly. A null value raises a
                            ' conversion error and ends the fill with False.
                            CampoTabla = CType(Control, CLPCheckBox.CheckBoxEx).Tag + 1
                            ' Buscando el nombre de la columna de la tabla padre
                            CadenaSQL = "SELECT name " & _
                                    " FROM SYSCOLUMNS" & _
                                    " WHERE COLID= " & CampoTabla & _
                                    " AND id = ( SELECT ID" & _
                                    " FROM SYSOBJECTS" & _
                                    " WHERE NAME='" & nombreTablaPrincipal & "')"
                            Columna = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0).ToString

                            CadenaSQL = " SELECT " & Columna & " " & _
                              " FROM " & nombreTablaPrincipal & " " & _
                              " WHERE id" & nombreTablaPrincipal & "=" & id & " "
                            If Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows.Count > 0 Then
                                CType(Control, Janus.Windows.EditControls.UICheckBox).Checked = Conexion.CargarDataTable(CadenaSQL, DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura).Rows(0).Item(0)
                            End If
                        End If
                    Next

                End If

            Next


            ' True only when both walks finish. Any exception gives False, and controls filled
            ' before the failure keep their new values.
            RellenarText = True
        Catch ex As Exception
            RellenarText = False
        End Try
    End Function


#End Region

#Region " Cálculos Financiero "

    ''' <summary>
    ''' Adds up the Total column of the lines table for one header. GROUP BY together with HAVING on
    ''' "id" + main table acts as a filter, so at most one row comes back. Lines with Total 100,
    ''' NULL and 50 for header 7 give 150, because ISNULL turns the NULL into 0. With no lines
    ''' nothing is assigned, and the function returns 0.
    ''' </summary>
    Public Function CalcularSubTotalFactura(ByVal pNombreTablaPrincipal As String, _
                                            ByVal pNombreTablaRel As String, _
                                            ByVal pidTablaPrincipal As Integer) As Double
        Dim dt As DataTable
        Try
            dt = negFichas.EjecutarSelect(" SELECT SUM(isnull(Total,0)) AS SubTotal " & _
                                        " FROM   " & pNombreTablaRel & " " & _
                                        " GROUP BY id" & pNombreTablaPrincipal & " " & _
                                        " HAVING (id" & pNombreTablaPrincipal & " = " & pidTablaPrincipal & ") ", NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count > 0 Then
                ' Option Strict Off converts the SQL sum to Double on assignment.
                CalcularSubTotalFactura = dt.Rows(0).Item(0)
                Exit Function
            End If


        Catch ex As Exception
            ' On error the message is shown and the function returns its default, 0.
            MessageBox.Show(ex.Message, "CalcularSubTotalFactura", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same aggregation as CalcularSubTotalFactura, but over IvaEuros, giving the sum of the line
    ''' IVA amounts. No lines, or an error, give 0.
    ''' </summary>
    Public Function CalcularIVAFacturaLinea(ByVal pNombreTablaPrincipal As String, _
                                            ByVal pNombreTablaRel As String, _
                                            ByVal pidTablaPrincipal As Integer) As Double
        Dim dt As DataTable
        Try
            dt = negFichas.EjecutarSelect(" SELECT SUM(isnull(IvaEuros,0)) AS IvaEuros " & _
                                          " FROM   " & pNombreTablaRel & " " & _
                                          " GROUP BY id" & pNombreTablaPrincipal & " " & _
                                          " HAVING (id" & pNombreTablaPrincipal & " = " & pidTablaPrincipal & ") ", NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count > 0 Then
                CalcularIVAFacturaLinea = dt.Rows(0).Item(0)
                Exit Function
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularIVAFacturaLinea", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function


    Public Function CalcularCabeceraFinanciero(ByVal pSubTotal As Double, _
                                               ByVal pDescPorcen As Double, _
                                               ByVal pIvaPorcen As Double, _
                                               ByVal pREPorcen As Double, _
                                               ByVal pRFPorcen As Double, _
                                               ByVal pProntoPagoPorcen As Double) As DataTable

        ' Header calculation from a subtotal and whole-number percentages, returned as a one-row
        ' table of formatted strings. Example: subtotal 1000, discount 10, pronto pago 2, IVA 21,
        ' RE 5.2, RF 0. This gives a discount of 100, pronto pago of 2% of 900 = 18, base 882, IVA
        ' 185.22, RE 45.864, RF 0 and a total of 1113.084, shown as "1,113.08".
        Dim subTotal As Double = pSubTotal
        Dim DescPorcen As Double = pDescPorcen
        Dim DescEuros As Double
        Dim pronroPagoEuros As Double
        Dim IvaPorcen As Double = pIvaPorcen
        Dim IvaEuros As Double
        Dim REPorcen As Double = pREPorcen
        Dim REEuros As Double
        Dim RFPorcen As Double = pRFPorcen
        Dim RFEuros As Double
        Dim proNtoPagoPorcen As Double = pProntoPagoPorcen
        Dim BaseImponible As Double
        Dim dtCabAri As DataTable
        Dim total As Double

        dtCabAri = New DataTable
        Try

            ' The discount is taken from the gross subtotal.
            DescEuros = subTotal * (DescPorcen / 100)

            ' Pronto pago is applied to the amount already discounted, so the two percentages
            ' compound rather than add: 10% and 2% on 1000 remove 118, not 120.
            pronroPagoEuros = (subTotal - DescEuros) * (proNtoPagoPorcen / 100)

            BaseImponible = subTotal - DescEuros - pronroPagoEuros

            ' IVA, RE and RF are all computed on the same base, so none of them is charged on
            ' another.
            IvaEuros = BaseImponible * (IvaPorcen / 100)

            REEuros = BaseImponible * (REPorcen / 100)

            RFEuros = BaseImponible * (RFPorcen / 100)

            ' All three charges are added to the base; nothing is subtracted in this overload.
            total = BaseImponible + IvaEuros + REEuros + RFEuros

            ' Columns are String because the row stores text that is already formatted.
            ' DefaultValue never takes effect, since every column receives a value in Rows.Add.
            Dim columna9 As New DataColumn("SUBTOTAL", Type.GetType("System.String"))
            columna9.DefaultValue = 1
            columna9.Caption = "SUBTOTAL"

            Dim columna5 As New DataColumn("DESCEUROS", Type.GetType("System.String"))
            columna5.DefaultValue = 1
            columna5.Caption = "DESCEUROS"

            Dim columna8 As New DataColumn("BASEIMPONIBLE", Type.GetType("System.String"))
            columna8.DefaultValue = 1
            columna8.Caption = "BASEIMPONIBLE"

            Dim columna10 As New DataColumn("IVAEUROS", Type.GetType("System.String"))
            columna10.DefaultValue = 1
            columna10.Caption = "IVAEUROS"

            Dim columna11 As New DataColumn("REEUROS", Type.GetType("System.String"))
            columna11.DefaultValue = 1
            columna11.Caption = "REEUROS"

            Dim columna12 As New DataColumn("RFEUROS", Type.GetType("System.String"))
            columna12.DefaultValue = 1
            columna12.Caption = "RFEUROS"

            Dim columna13 As New DataColumn("PROPAGOEUROS", Type.GetType("System.String"))
            columna13.DefaultValue = 1
            columna13.Caption = "PROPAGOEUROS"

            Dim columna14 As New DataColumn("TOTALCAB", Type.GetType("System.String"))
            columna14.DefaultValue = 1
            columna14.Caption = "TOTALCAB"

            ' The order in which columns are added fixes the positional order of the values in
            ' Rows.Add. Adding or moving a column needs the same change there, or values land
            ' under the wrong names.
            dtCabAri.Columns.Add(columna9)
            dtCabAri.Columns.Add(columna5)
            dtCabAri.Columns.Add(columna8)
            dtCabAri.Columns.Add(columna10)
            dtCabAri.Columns.Add(columna11)
            dtCabAri.Columns.Add(columna12)
            dtCabAri.Columns.Add(columna13)
            dtCabAri.Columns.Add(columna14)

            'Se pasa al datatable(dtCabAri) el subtotal,descuento,base iponible,importe iva y total
            dtCabAri.Rows.Add(subTotal.ToString("#,##0.00"), DescEuros.ToString("#,##0.00"), BaseImponible.ToString("#,##0.00"), IvaEuros.ToString("#,##0.00"), REEuros.ToString("#,##0.00"), RFEuros.ToString("#,##0.00"), pronroPagoEuros.ToString("#,##0.00"), total.ToString("#,##0.00"))

            ' Returned only on success; after an exception the message is shown and the function
            ' returns Nothing.
            CalcularCabeceraFinanciero = dtCabAri
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularCabeceraFinanciero", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Function
    ' Para las facturas se añaden los nuevos campos de irpf y Con o sin retencion
    Public Function CalcularCabeceraFinanciero(ByVal pSubTotal As Double, _
                                                ByVal pDescPorcen As Double, _
                                                ByVal pIvaPorcen As Double, _
                                                ByVal pREPorcen As Double, _
                                                ByVal pRFPorcen As Double, _
                                                ByVal pProntoPagoPorcen As Double, _
                                                ByVal pIRPFPorcen As Double) As DataTable
        ' Same calculation with an IRPF percentage: IRPF is computed on the base and subtracted
        ' from the total, and the total before that subtraction is returned as well. Continuing
        ' the example above with IRPF 15 gives IRPF 132.3, TOTALSINRETENCION "1,113.08" and
        ' TOTALCAB "980.78".
        Dim subTotal As Double = pSubTotal
        Dim DescPorcen As Double = pDescPorcen
        Dim DescEuros As Double
        Dim pronroPagoEuros As Double
        Dim IvaPorcen As Double = pIvaPorcen
        Dim IvaEuros As Double
        Dim REPorcen As Double = pREPorcen
        Dim REEuros As Double
        Dim RFPorcen As Double = pRFPorcen
        Dim RFEuros As Double
        Dim proNtoPagoPorcen As Double = pProntoPagoPorcen
        Dim BaseImponible As Double
        Dim dtCabAri As DataTable

        'Nuevos Campos irpf y con o sin retencion
        Dim IRPFPorcen As Double = pIRPFPorcen
        ' Starts at 0, so an IRPF percentage of 0 leaves the total unchanged.
        Dim IRPFEuros As Double = 0
        Dim total As Double
        ' Holds the total before IRPF is taken off; it is reported in its own column.
        Dim TotalSinEntrual As Double = 0

        dtCabAri = New DataTable

        Try

            DescEuros = subTotal * (DescPorcen / 100)

            pronroPagoEuros = (subTotal - DescEuros) * (proNtoPagoPorcen / 100)

            BaseImponible = subTotal - DescEuros - pronroPagoEuros

            ' Calculo Nuevo Irpf
            IRPFEuros = BaseImponible * (IRPFPorcen / 100)

            ' As in the shorter overload, IVA, RE and RF use the same base; IRPF does not reduce
            ' that base.
            IvaEuros = BaseImponible * (IvaPorcen / 100)

            REEuros = BaseImponible * (REPorcen / 100)

            RFEuros = BaseImponible * (RFPorcen / 100)

            total = BaseImponible + IvaEuros + REEuros + RFEuros
            ' Con o Sin Reentrual Dico
            TotalSinEntrual = total
            'Es necesario Restar el Irpf
            total = total - IRPFEuros

            Dim columna9 As New DataColumn("SUBTOTAL", Type.GetType("System.String"))
            columna9.DefaultValue = 1
            columna9.Caption = "SUBTOTAL"

            Dim columna5 As New DataColumn("DESCEUROS", Type.GetType("System.String"))
            columna5.DefaultValue = 1
            columna5.Caption = "DESCEUROS"

            Dim columna8 As New DataColumn("BASEIMPONIBLE", Type.GetType("System.String"))
            columna8.DefaultValue = 1
            columna8.Caption = "BASEIMPONIBLE"

            Dim columna10 As New DataColumn("IVAEUROS", Type.GetType("System.String"))
            columna10.DefaultValue = 1
            columna10.Caption = "IVAEUROS"

            Dim columna11 As New DataColumn("REEUROS", Type.GetType("System.String"))
            columna11.DefaultValue = 1
            columna11.Caption = "REEUROS"

            Dim columna12 As New DataColumn("RFEUROS", Type.GetType("System.String"))
            columna12.DefaultValue = 1
            columna12.Caption = "RFEUROS"

            Dim columna13 As New DataColumn("PROPAGOEUROS", Type.GetType("System.String"))
            columna13.DefaultValue = 1
            columna13.Caption = "PROPAGOEUROS"

            Dim columna14 As New DataColumn("TOTALCAB", Type.GetType("System.String"))
            columna14.DefaultValue = 1
            columna14.Caption = "TOTALCAB"

            ' The two extra columns come after TOTALCAB, so the first eight positions match the
            ' table of the shorter overload, and code that reads by name works with both.
            Dim columna15 As New DataColumn("IRPFEUROS", Type.GetType("System.String"))
            columna15.DefaultValue = 1
            columna15.Caption = "IRPFEUROS"

            Dim columna16 As New DataColumn("TOTALSINRETENCION", Type.GetType("System.String"))
            columna16.DefaultValue = 1
            columna16.Caption = "TOTALSINRETENCION"

            dtCabAri.Columns.Add(columna9)
            dtCabAri.Columns.Add(columna5)
            dtCabAri.Columns.Add(columna8)
            dtCabAri.Columns.Add(columna10)
            dtCabAri.Columns.Add(columna11)
            dtCabAri.Columns.Add(columna12)
            dtCabAri.Columns.Add(columna13)
            dtCabAri.Columns.Add(columna14)
            dtCabAri.Columns.Add(columna15)
            dtCabAri.Columns.Add(columna16)


            'Se pasa al datatable(dtCabAri) el subtotal,descuento,base iponible,importe iva y total
            dtCabAri.Rows.Add(subTotal.ToString("#,##0.00"), DescEuros.ToString("#,##0.00"), BaseImponible.ToString("#,##0.00"), IvaEuros.ToString("#,##0.00"), REEuros.ToString("#,##0.00"), RFEuros.ToString("#,##0.00"), pronroPagoEuros.ToString("#,##0.00"), total.ToString("#,##0.00"), IRPFEuros.ToString("#,##0.00"), TotalSinEntrual.ToString("#,##0.00"))

            ' On an exception, nothing is assigned and the function returns Nothing after the
            ' message.
            CalcularCabeceraFinanciero = dtCabAri
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularCabeceraFinanciero", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Function
    ' Para las facturas de compras se añaden los nuevos campos de irpf y Con o sin retencion
    Public Function CalcularCabeceraFinancieroFacCompra(ByVal ptotalIVALineas As Double, _
                                                        ByVal pSubTotal As Double, _
                                                        ByVal pDescPorcen As Double, _
                                                        ByVal pIvaPorcen As Double, _
                                                        ByVal pREPorcen As Double, _
                                                        ByVal pRFPorcen As Double, _
                                                        ByVal pProntoPagoPorcen As Double, _
                                                        ByVal pIRPFPorcen As Double) As DataTable
        ' Purchase-invoice variant whose incoming subtotal already contains the line IVA. That IVA
        ' is taken out before discounts and added back into the header IVA. Example: pSubTotal
        ' 1210 including 210 of line IVA, no discounts, header IVA 0 and IRPF 15. This gives
        ' subtotal 1000, base 1000, IVA 210, IRPF 150, TOTALSINRETENCION 1210 and TOTALCAB 1060.
        Dim totalIVALineas As Double = ptotalIVALineas
        ' SUBTOTAL in the result shows this reduced figure, not the value that was passed in.
        Dim subTotal As Double = pSubTotal - ptotalIVALineas ' Importe total de la cabecera pasada el total de iva de las lineas 
        Dim DescPorcen As Double = pDescPorcen
        Dim DescEuros As Double
        Dim pronroPagoEuros As Double
        Dim IvaPorcen As Double = pIvaPorcen
        Dim IvaEuros As Double
        Dim REPorcen As Double = pREPorcen
        Dim REEuros As Double
        Dim RFPorcen As Double = pRFPorcen
        Dim RFEuros As Double
        Dim proNtoPagoPorcen As Double = pProntoPagoPorcen
        Dim BaseImponible As Double
        Dim dtCabAri As DataTable
        'Nuevos Campos irpf y con o sin retencion
        Dim IRPFPorcen As Double = pIRPFPorcen
        Dim IRPFEuros As Double = 0
        Dim total As Double
        Dim TotalSinEntrual As Double = 0

        dtCabAri = New DataTable

        Try

            ' Discount and pronto pago are computed on the subtotal net of line IVA, so the line
            ' IVA is never discounted.
            DescEuros = subTotal * (DescPorcen / 100)

            pronroPagoEuros = (subTotal - DescEuros) * (proNtoPagoPorcen / 100)

            BaseImponible = subTotal - DescEuros - pronroPagoEuros

            ' Calculo Nuevo Irpf
            IRPFEuros = BaseImponible * (IRPFPorcen / 100)
            ' Por Defecto
            IvaEuros = (BaseImponible * (IvaPorcen / 100)) + totalIVALineas

            REEuros = BaseImponible * (REPorcen / 100)

            RFEuros = BaseImponible * (RFPorcen / 100)

            ' The line IVA reaches the total only through IvaEuros, so it is counted once rather
            ' than also sitting in the base.
            total = BaseImponible + IvaEuros + REEuros + RFEuros
            ' Con o Sin Reentrual Dico
            TotalSinEntrual = total
            'Es necesario Restar el Irpf
            total = total - IRPFEuros

            Dim columna9 As New DataColumn("SUBTOTAL", Type.GetType("System.String"))
            columna9.DefaultValue = 1
            columna9.Caption = "SUBTOTAL"

            Dim columna5 As New DataColumn("DESCEUROS", Type.GetType("System.String"))
            columna5.DefaultValue = 1
            columna5.Caption = "DESCEUROS"

            Dim columna8 As New DataColumn("BASEIMPONIBLE", Type.GetType("System.String"))
            columna8.DefaultValue = 1
            columna8.Caption = "BASEIMPONIBLE"

            Dim columna10 As New DataColumn("IVAEUROS", Type.GetType("System.String"))
            columna10.DefaultValue = 1
            columna10.Caption = "IVAEUROS"

            Dim columna11 As New DataColumn("REEUROS", Type.GetType("System.String"))
            columna11.DefaultValue = 1
            columna11.Caption = "REEUROS"

            Dim columna12 As New DataColumn("RFEUROS", Type.GetType("System.String"))
            columna12.DefaultValue = 1
            columna12.Caption = "RFEUROS"

            Dim columna13 As New DataColumn("PROPAGOEUROS", Type.GetType("System.String"))
            columna13.DefaultValue = 1
            columna13.Caption = "PROPAGOEUROS"

            Dim columna14 As New DataColumn("TOTALCAB", Type.GetType("System.String"))
            columna14.DefaultValue = 1
            columna14.Caption = "TOTALCAB"

            Dim columna15 As New DataColumn("IRPFEUROS", Type.GetType("System.String"))
            columna15.DefaultValue = 1
            columna15.Caption = "IRPFEUROS"

            Dim columna16 As New DataColumn("TOTALSINRETENCION", Type.GetType("System.String"))
            columna16.DefaultValue = 1
            columna16.Caption = "TOTALSINRETENCION"

            dtCabAri.Columns.Add(columna9)
            dtCabAri.Columns.Add(columna5)
            dtCabAri.Columns.Add(columna8)
            dtCabAri.Columns.Add(columna10)
            dtCabAri.Columns.Add(columna11)
            dtCabAri.Columns.Add(columna12)
            dtCabAri.Columns.Add(columna13)
            dtCabAri.Columns.Add(columna14)
            dtCabAri.Columns.Add(columna15)
            dtCabAri.Columns.Add(columna16)


            'Se pasa al datatable(dtCabAri) el subtotal,descuento,base iponible,importe iva y total
            dtCabAri.Rows.Add(subTotal.ToString("#,##0.00"), DescEuros.ToString("#,##0.00"), BaseImponible.ToString("#,##0.00"), IvaEuros.ToString("#,##0.00"), REEuros.ToString("#,##0.00"), RFEuros.ToString("#,##0.00"), pronroPagoEuros.ToString("#,##0.00"), total.ToString("#,##0.00"), IRPFEuros.ToString("#,##0.00"), TotalSinEntrual.ToString("#,##0.00"))

            CalcularCabeceraFinancieroFacCompra = dtCabAri
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularCabeceraFinanciero", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Function

    Public Function CalcularCabeceraFinancieroFacCompraActualizadorLineas(ByVal ptotalIVALineas As Double, _
                                                                          ByVal pSubTotal As Double, _
                                                                          ByVal pTotalLin As Double, _
                                                                          ByVal pDescPorcen As Double, _
                                                                          ByVal pIvaPorcen As Double, _
                                                                          ByVal pREPorcen As Double, _
                                                                          ByVal pRFPorcen As Double, _
                                                                          ByVal pProntoPagoPorcen As Double, _
                                                                          ByVal pIRPFPorcen As Double) As DataTable
        ' Like CalcularCabeceraFinancieroFacCompra, except that the line IVA is not subtracted
        ' here. Discount and pronto pago are computed on pTotalLin, while the base starts from
        ' pSubTotal. Example: subtotal 1000, lines total 400, discount 10 and no pronto pago give
        ' a discount of 40 and a base of 960. With header IVA 0 and line IVA 84, IVAEUROS is 84
        ' and the total is 1044.
        Dim totalIVALineas As Double = ptotalIVALineas
        Dim subTotal As Double = pSubTotal ' Ya viene cortado
        Dim totalLin As Double = pTotalLin ' ' Ya viene cortado
        Dim DescPorcen As Double = pDescPorcen
        Dim DescEuros As Double
        Dim pronroPagoEuros As Double
        Dim IvaPorcen As Double = pIvaPorcen
        Dim IvaEuros As Double
        Dim REPorcen As Double = pREPorcen
        Dim REEuros As Double
        Dim RFPorcen As Double = pRFPorcen
        Dim RFEuros As Double
        Dim proNtoPagoPorcen As Double = pProntoPagoPorcen
        Dim BaseImponible As Double
        Dim dtCabAri As DataTable
        'Nuevos Campos irpf y con o sin retencion
        Dim IRPFPorcen As Double = pIRPFPorcen
        Dim IRPFEuros As Double = 0
        Dim total As Double
        Dim TotalSinEntrual As Double = 0

        dtCabAri = New DataTable

        Try

            ' The discount percentage applies to the lines total, not to the subtotal.
            DescEuros = totalLin * (DescPorcen / 100)

            pronroPagoEuros = (totalLin - DescEuros) * (proNtoPagoPorcen / 100)

            ' The base starts from subTotal but subtracts amounts derived from totalLin.
            BaseImponible = subTotal - DescEuros - pronroPagoEuros

            ' Calculo Nuevo Irpf
            IRPFEuros = BaseImponible * (IRPFPorcen / 100)
            ' Por Defecto
            IvaEuros = (BaseImponible * (IvaPorcen / 100)) + totalIVALineas

            ' RE and RF still use the base derived from subTotal, like IVA and IRPF.
            REEuros = BaseImponible * (REPorcen / 100)

            RFEuros = BaseImponible * (RFPorcen / 100)

            total = BaseImponible + IvaEuros + REEuros + RFEuros
            ' Con o Sin Reentrual Dico
            TotalSinEntrual = total
            'Es necesario Restar el Irpf
            total = total - IRPFEuros

            Dim columna9 As New DataColumn("SUBTOTAL", Type.GetType("System.String"))
            columna9.DefaultValue = 1
            columna9.Caption = "SUBTOTAL"

            Dim columna5 As New DataColumn("DESCEUROS", Type.GetType("System.String"))
            columna5.DefaultValue = 1
            columna5.Caption = "DESCEUROS"

            Dim columna8 As New DataColumn("BASEIMPONIBLE", Type.GetType("System.String"))
            columna8.DefaultValue = 1
            columna8.Caption = "BASEIMPONIBLE"

            Dim columna10 As New DataColumn("IVAEUROS", Type.GetType("System.String"))
            columna10.DefaultValue = 1
            columna10.Caption = "IVAEUROS"

            Dim columna11 As New DataColumn("REEUROS", Type.GetType("System.String"))
            columna11.DefaultValue = 1
            columna11.Caption = "REEUROS"

            Dim columna12 As New DataColumn("RFEUROS", Type.GetType("System.String"))
            columna12.DefaultValue = 1
            columna12.Caption = "RFEUROS"

            Dim columna13 As New DataColumn("PROPAGOEUROS", Type.GetType("System.String"))
            columna13.DefaultValue = 1
            columna13.Caption = "PROPAGOEUROS"

            Dim columna14 As New DataColumn("TOTALCAB", Type.GetType("System.String"))
            columna14.DefaultValue = 1
            columna14.Caption = "TOTALCAB"

            Dim columna15 As New DataColumn("IRPFEUROS", Type.GetType("System.String"))
            columna15.DefaultValue = 1
            columna15.Caption = "IRPFEUROS"

            Dim columna16 As New DataColumn("TOTALSINRETENCION", Type.GetType("System.String"))
            columna16.DefaultValue = 1
            columna16.Caption = "TOTALSINRETENCION"

            dtCabAri.Columns.Add(columna9)
            dtCabAri.Columns.Add(columna5)
            dtCabAri.Columns.Add(columna8)
            dtCabAri.Columns.Add(columna10)
            dtCabAri.Columns.Add(columna11)
            dtCabAri.Columns.Add(columna12)
            dtCabAri.Columns.Add(columna13)
            dtCabAri.Columns.Add(columna14)
            dtCabAri.Columns.Add(columna15)
            dtCabAri.Columns.Add(columna16)


            'Se pasa al datatable(dtCabAri) el subtotal,descuento,base iponible,importe iva y total
            dtCabAri.Rows.Add(subTotal.ToString("#,##0.00"), DescEuros.ToString("#,##0.00"), BaseImponible.ToString("#,##0.00"), IvaEuros.ToString("#,##0.00"), REEuros.ToString("#,##0.00"), RFEuros.ToString("#,##0.00"), pronroPagoEuros.ToString("#,##0.00"), total.ToString("#,##0.00"), IRPFEuros.ToString("#,##0.00"), TotalSinEntrual.ToString("#,##0.00"))

            CalcularCabeceraFinancieroFacCompraActualizadorLineas = dtCabAri
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularCabeceraFinanciero", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Function

    Public Function CalcularLineaFinanciero(ByVal pCantidad As Double, _
                                            ByVal pPrecioUnitario As Double, _
                                            ByVal pDescPorcen As Double, _
                                            Optional ByVal entidad As Entidad = Entidad.VENTAS) As DataTable


        ' Computes one line as quantity times price, less a percentage discount. SUBTOTAL and
        ' DESCEUROS are rounded to the decimals configured for the entity, while TOTALLINEA always
        ' uses two. Example with 3 sale decimals: quantity 2, price 1.2345 and discount 10 give
        ' "2.469", "0.247" (from 0.2469) and "2.22" (from 2.2221).
        Dim cantidad As Double = pCantidad
        Dim precioUnitario As Double = pPrecioUnitario
        Dim descPorCen As Double = pDescPorcen
        Dim subTotal As Double
        Dim descEuros As Double
        Dim totallinea As Double
        Dim dtLinea As DataTable
        Dim decimales As Integer

        dtLinea = New DataTable
        ' Only the values of COMPRAS (1) and VENTAS (0) are handled. Any other value leaves
        ' decimales at 0.
        Select Case entidad
            Case Entidad.COMPRAS
                decimales = decCompra
            Case Entidad.VENTAS
                decimales = decVenta
        End Select


        ' String columns, because the values are stored already formatted.
        Dim columna9 As New DataColumn("SUBTOTAL", Type.GetType("System.String"))
        columna9.DefaultValue = 1
        columna9.Caption = "SUBTOTAL"

        Dim columna5 As New DataColumn("DESCEUROS", Type.GetType("System.String"))
        columna5.DefaultValue = 1
        columna5.Caption = "DESCEUROS"

        Dim columna14 As New DataColumn("TOTALLINEA", Type.GetType("System.String"))
        columna14.DefaultValue = 1
        columna14.Caption = "TOTALLINEA"


        ' From here on, an error shows a message and the function returns Nothing.
        Try

            dtLinea.Columns.Add(columna9)
            dtLinea.Columns.Add(columna5)
            dtLinea.Columns.Add(columna14)


            subTotal = cantidad * precioUnitario

            descEuros = subTotal * (descPorCen / 100)

            totallinea = subTotal - descEuros

            ' The total is derived from the unrounded amounts, so it can differ in the last digit
            ' from the displayed SUBTOTAL minus DESCEUROS.
            dtLinea.Rows.Add(redondeo(subTotal, decimales), redondeo(descEuros, decimales), totallinea.ToString("#,##0.00"))

            CalcularLineaFinanciero = dtLinea
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularLineaFinanciero", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Function


    Public Function CalcularLineaFinanciero(ByVal pCantidad As Double, _
                                            ByVal pPrecioUnitario As Double, _
                                            ByVal pDescPorcen As Double, _
                                            ByVal pIvaPorcen As Double, _
                                            ByVal entidad As Entidad) As DataTable


        ' Adds IVA on top of the discounted amount. Here entidad is required, which keeps
        ' four-argument calls on the other overload. Example: quantity 2, price 50, discount 10
        ' and IVA 21 give subtotal 100, discount 10, base 90, IVA 18.9 and total "108.90".
        Dim cantidad As Double = pCantidad
        Dim precioUnitario As Double = pPrecioUnitario
        Dim descPorCen As Double = pDescPorcen
        Dim subTotal As Double
        Dim descEuros As Double
        Dim baseImponible As Double
        Dim iva As Double
        Dim ivaEuros As Double
        Dim totallinea As Double
        Dim dtLinea As DataTable
        Dim decimales As Integer
        Dim ivaPorcen As Double = pIvaPorcen

        dtLinea = New DataTable
        ' Same choice of decimals as the other overload; any value other than 0 or 1 leaves
        ' decimales at 0.
        Select Case entidad
            Case Entidad.COMPRAS
                decimales = decCompra
            Case Entidad.VENTAS
                decimales = decVenta
        End Select

        Dim columna9 As New DataColumn("SUBTOTAL", Type.GetType("System.String"))
        columna9.DefaultValue = 1
        columna9.Caption = "SUBTOTAL"

        Dim columna5 As New DataColumn("DESCEUROS", Type.GetType("System.String"))
        columna5.DefaultValue = 1
        columna5.Caption = "DESCEUROS"

        Dim columna6 As New DataColumn("IVAEUROS", Type.GetType("System.String"))
        columna6.DefaultValue = 1
        columna6.Caption = "IVAEUROS"

        Dim columna14 As New DataColumn("TOTALLINEA", Type.GetType("System.String"))
        columna14.DefaultValue = 1
        columna14.Caption = "TOTALLINEA"

        Try

            dtLinea.Columns.Add(columna9)
            dtLinea.Columns.Add(columna5)
            dtLinea.Columns.Add(columna6)
            dtLinea.Columns.Add(columna14)


            subTotal = cantidad * precioUnitario

            descEuros = subTotal * (descPorCen / 100)

            baseImponible = subTotal - descEuros

            iva = ivaPorcen

            ' IVA is charged on the amount after the discount, never on the gross subtotal.
            ivaEuros = baseImponible * (iva / 100)

            totallinea = baseImponible + ivaEuros

            ' Four values in the order the columns were added. IVAEUROS uses the entity decimals,
            ' while TOTALLINEA is formatted with two.
            dtLinea.Rows.Add(redondeo(subTotal, decimales), redondeo(descEuros, decimales), redondeo(ivaEuros, decimales), totallinea.ToString("#,##0.00"))

            CalcularLineaFinanciero = dtLinea
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularLineaFinanciero", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Function

#End Region

#Region " Enlazar Campos Cliente "

    Public Function BuscarBancoPredeterminado(ByVal pidCliente As Integer) As DataTable

        ' Returns the client's default bank account: its id, the bank type description and a
        ' single formatted account text.
        Dim dt As DataTable
        Try
            If pidCliente.ToString <> "" Then
                dt = New DataTable

                ' Cuenta joins the four parts with two spaces, two spaces and one space, so parts
                ' "A", "B", "C" and "D" give "A  B  C D". With SQL Server's default null handling,
                ' a NULL part makes the whole Cuenta NULL.
                CadenaSQL = " SELECT  CliBanco.idCliBanco, TipBanco.DesTipBanco , " & _
                            "          Entidad + ' ' + ' ' + Sucursal + ' ' + ' ' + DC + ' ' + Cuenta AS Cuenta " & _
                            " FROM    CliBanco LEFT OUTER JOIN " & _
                            "         TipBanco ON CliBanco.idTipBanco = TipBanco.idTipBanco " & _
                            " WHERE   (CliBanco.idCliente = " & pidCliente & " ) AND (CliBanco.Predeterminado = 1) "

                dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
                ' Several default accounts give several rows; they are all returned, with one of
                ' them in Rows(0).
                If dt.Rows.Count > 0 Then
                    ' A null in the first cell ends the function without a result, so it returns
                    ' Nothing.
                    If dt.Rows(0).Item(0) Is DBNull.Value Then Exit Function
                    BuscarBancoPredeterminado = dt
                Else
                    ' Without a default account, a placeholder row with id -1 and empty texts is
                    ' added. On this path callers find Rows(0) and can test the id against -1.
                    dt.Rows.Add(-1, "", "")
                    BuscarBancoPredeterminado = dt
                End If
            End If
        Catch ex As Exception
            ' After an error, the message is shown and the function returns Nothing.
            MessageBox.Show(ex.Message, "BuscarBancoPredeterminado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Function DescripcionBancoCliente(ByVal pidCliBanco As Integer) As String
        ' Returns the bank type description of a client bank record. The result is the text when
        ' found, "" when the record does not exist, Nothing when the LEFT JOIN finds no type, and
        ' "-1" on error.
        Dim dt As New DataTable

        Try

            If pidCliBanco.ToString <> "" Then
                CadenaSQL = " SELECT  TipBanco.DesTipBanco " & _
                            " FROM    CliBanco LEFT OUTER JOIN  " & _
                            " TipBanco ON CliBanco.idTipBanco = TipBanco.idTipBanco " & _
                            " WHERE     (CliBanco.idCliBanco = " & pidCliBanco & ")"

                dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
                If dt.Rows.Count > 0 Then
                    ' Nothing, "" and "-1" are distinct results, so callers can tell a record with
                    ' no type apart from a missing record.
                    If dt.Rows(0).Item(0) Is DBNull.Value Then Exit Function
                    DescripcionBancoCliente = dt.Rows(0).Item(0).ToString
                Else
                    DescripcionBancoCliente = ""
                End If
            End If

        Catch ex As Exception
            DescripcionBancoCliente = "-1"
        End Try

    End Function

    Public Function FechasVencimientoFactura(ByVal pIdFaVenta As Integer) As String
        Dim CadenaSQL As String
        ' Lists the due dates of an invoice's collection records, earliest first, as short dates
        ' joined by " , ".
        Dim dt As New DataTable
        Dim cadenaFechaVenc As String = ""
        Try

            CadenaSQL = " SELECT FECHAVENCIMIENTO " & _
                        " FROM GSTCOBRO " & _
                        " WHERE IDFAVENTA= " & pIdFaVenta & "  " & _
                        " ORDER BY FECHAVENCIMIENTO ASC"

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Each date is followed by " , "; ToShortDateString follows the current
                    ' culture's date format.
                    cadenaFechaVenc = cadenaFechaVenc & CDate(dt.Rows(i).Item(0)).ToShortDateString & " , "
                Next
                ' Removes two characters of the final separator, which leaves a trailing space.
                ' Dates d1 and d2 first give "d1 , d2 , " and then "d1 , d2 ".
                cadenaFechaVenc = Microsoft.VisualBasic.Left(cadenaFechaVenc, cadenaFechaVenc.Length - 2)
            Else
                ' No collection records give an empty string; an error gives "-1" after the
                ' message.
                cadenaFechaVenc = ""
            End If
            FechasVencimientoFactura = cadenaFechaVenc
        Catch ex As Exception
            MessageBox.Show(ex.Message, "FechasVencimiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FechasVencimientoFactura = "-1"
        End Try
    End Function

    Public Function ObservacionesAlbaran(ByVal pidTablaFactura As Integer, _
                                         ByVal pTblAlbaranAnexo As String, _
                                         ByVal pTblAlbaranLinea As String, _
                                         ByVal pTblFacturaAnexo As String, _
                                         ByVal pTblFacturaLinea As String) As String

        Dim CadenaSQL As String
        ' Collects observations. The invoice annex's own text comes first, then each distinct
        ' observation of the delivery notes whose lines are linked to this invoice's lines. Every
        ' entry is followed by a CRLF. An invoice text "A" and delivery-note texts "B", "B" and
        ' "C" give "A", "B" and "C" on three lines.
        Dim dt As New DataTable
        Dim i As Integer
        Dim observaciones As String = ""

        Try
            CadenaSQL = " SELECT Observaciones " & _
                        " FROM " & pTblFacturaAnexo & "   " & _
                        " WHERE IDFAVENTA=" & pidTablaFactura & " "
            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)

            If dt.Rows.Count > 0 Then
                If dt.Rows(0).Item(0).ToString <> "" Then
                    ' i is still 0 at this point, so this reads the first row.
                    observaciones = dt.Rows(i).Item(0).ToString & vbCrLf
                End If
            End If

            ' The two line tables are joined on "id" + pTblAlbaranLinea, and the annex on
            ' idAlVenta. The WHERE on the invoice line table drops delivery-note lines not
            ' invoiced in pidTablaFactura, so the outer join behaves like an inner join. DISTINCT
            ' keeps each text once, even when several delivery notes share it.
            CadenaSQL = " SELECT DISTINCT (" & pTblAlbaranAnexo & ".Observaciones ) " & _
                        " FROM " & pTblAlbaranLinea & _
                        " INNER JOIN   " & pTblAlbaranAnexo & " ON " & pTblAlbaranLinea & ".idAlVenta = " & pTblAlbaranAnexo & ".idAlVenta" & _
                        " LEFT OUTER JOIN   " & pTblFacturaLinea & " ON " & pTblAlbaranLinea & ".id" & pTblAlbaranLinea & " = " & pTblFacturaLinea & ".id" & pTblAlbaranLinea & "" & _
                        "  WHERE " & pTblFacturaLinea & ".IDFAVENTA=" & pidTablaFactura & " "

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            For i = 0 To dt.Rows.Count - 1
                ' A null observation appears as an empty line.
                observaciones = observaciones & dt.Rows(i).Item(0).ToString & vbCrLf
            Next
            ObservacionesAlbaran = observaciones
        Catch ex As SqlException
            ' Only SqlException is caught here; any other exception reaches the caller.
            MessageBox.Show(ex.Message, "ObservacionesAlbaran", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ObservacionesAlbaran = ""
        End Try
    End Function


#End Region

#Region " Contador "

    '------------------------------------------------------------------------------------
    'Procedimiento: ValidarContador
    'Fecha de modificación:06/04/2006
    'Objetivo:VALIDAR EL CONTADOR INTRODUCIDO
    'Analizar cuando guardo el contador, cuando acaba la longitud en la que me encuentro
    'en el mes, ver si acaba la longitud del mes y si hay que poner o actualizar el año
    'y seguidamente comprobar si hay ej o sumar el sufijo. Todo en desarrollo.
    '------------------------------------------------------------------------------------
    Public Function ValidarContador(ByVal pNumOficial As String, _
                                    ByVal pidCfgContador As Integer) As Boolean

        ' Checks an entered official number against a counter configuration. The total length is
        ' checked first, then the prefix and, if one exists, the suffix through
        ' comprobarContadorAños, which may ask the user to accept a different year or month. The
        ' result is True only when every step passes or is accepted.
        Dim dt As DataTable = New DataTable
        Dim inicio, iLongPre, iLongSuf, iLongitud As Integer
        Dim prefijo As String
        Dim sufijo As String
        Dim corContador As Boolean
        Dim resultado As String
        Dim cadenaAviso As String
        Dim todoCorrecto As Boolean
        Dim comprobarPrimerCont As Boolean
        Dim comprobarSegCont As Boolean

        ' Starts as True, so only a failed step or a rejected question turns the result False.
        todoCorrecto = True
        comprobarPrimerCont = False
        comprobarSegCont = False

        Try
            ' Lengths and texts are taken with spaces removed and nulls read as empty, so a prefix
            ' "FV " counts as two characters.
            dt = negFichas.EjecutarSelect(" SELECT Inicio, Longitud, " & _
                                          "        LEN(REPLACE(ISNULL(Prefijo,''),' ','')),LEN(REPLACE(ISNULL(Sufijo,''),' ','')), " & _
                                          "       REPLACE(ISNULL(Prefijo,''),' ',''),REPLACE(ISNULL(Sufijo,''),' ','')" & _
                                          " FROM  CfgContador " & _
                                          " WHERE (idCfgContador = " & pidCfgContador.ToString & ")", NEGGeneral.General.tipoAcceso.SoloLectura)
            ' Without a configuration row, all lengths stay 0 and prefijo and sufijo stay Nothing.
            ' A non-empty number then fails the length check, and an empty one fails the emptiness
            ' check.
            If dt.Rows.Count > 0 Then
                inicio = dt.Rows(0).Item(0)
                iLongitud = dt.Rows(0).Item(1)
                iLongPre = dt.Rows(0).Item(2)
                iLongSuf = dt.Rows(0).Item(3)
                ' The raw patterns in columns 4 and 5 keep the YYYY, YY and XX markers used to
                ' locate year and month. prefijo and sufijo hold the versions produced by the two
                ' ContadorFormato helpers, and those are what the entered characters are compared
                ' against.
                prefijo = negFichas.ContadorFormatoPrefijoSufijo(dt.Rows(0).Item(4).ToString)
                sufijo = negFichas.ContadorFormatoPrefijoSufijo(dt.Rows(0).Item(5).ToString)
                prefijo = negFichas.ContadorFormatoPrefijoSufijoMes(prefijo)
                sufijo = negFichas.ContadorFormatoPrefijoSufijoMes(sufijo)
            End If

            ' Spaces are also removed from the entered number, so it is measured the same way as
            ' the configuration.
            pNumOficial = pNumOficial.Replace(" ", "")
            If pNumOficial <> "" Then
                ' Example: Longitud 5, a prefix of five characters and no suffix require exactly
                ' 10 characters. Any other length is rejected before year or month are examined.
                If iLongitud + iLongPre + iLongSuf <> pNumOficial.Length Then
                    MessageBox.Show("La longitud del contador introducido no es correcto", "Contador Número", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    todoCorrecto = False
                Else

                    ' Comprobar primer contador de año
                    corContador = comprobarContadorAños(pNumOficial, dt.Rows(0).Item(4).ToString, 0, iLongPre, prefijo)

                    ' The suffix is only examined when the prefix passed and the formatted suffix
                    ' is not empty. Without a suffix, the prefix result alone decides.
                    If corContador Then
                        If sufijo <> "" Then
                            ' The suffix occupies the last iLongSuf characters. In a 12-character
                            ' number with a two-character suffix it starts at offset 10.
                            comprobarSegCont = comprobarContadorAños(pNumOficial, dt.Rows(0).Item(5).ToString, pNumOficial.Length - iLongSuf, iLongSuf, sufijo)
                            todoCorrecto = comprobarSegCont
                        End If
                    ElseIf corContador = False Then
                        todoCorrecto = False
                    End If

                End If
            Else
                ' An empty entry, after spaces are removed, is rejected with a warning.
                MessageBox.Show("El contador introducido no es correcto", "Contador Número", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                todoCorrecto = False
            End If
            ValidarContador = todoCorrecto
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValidarContador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Any error is shown and the number is treated as invalid.
            ValidarContador = False
        End Try
    End Function

    'Comprueba el año del contador
    Private Function comprobarContadorAños(ByVal pNumOficial As String, _
                                           ByVal pFormato As String, _
                                           ByVal inicioFormato As Integer, _
                                           ByVal plongitudFormato As Integer, _
                                           ByVal pFormatoconAño As String) As Boolean
        ' Compares one prefix or suffix segment in three steps: the literal characters, the year
        ' and then the month. A format mismatch is final, while a different year or month is shown
        ' to the user, who may accept it. Example: raw pattern "PYY/XX", formatted "P98/06" and
        ' entered "P99/07" both mask to "P$/$". The year differs, so the user is asked, and the
        ' month check then asks again.
        Dim bAño As Boolean = True
        Dim añoNumOficial As String
        Dim añoContador As String
        Dim numOficialSin As String
        Dim bFormatoconAño As Boolean
        Dim bMes As Boolean = True
        bFormatoconAño = True
        Dim inicioAño As Integer
        Dim inicioAñoCorto As Integer
        Dim inicioMes As Integer
        Dim mesNumOficial As String
        Dim mesContador As String

        Try
            'Obtenemos la posición
            inicioAño = InStr(pFormato, "YYYY")
            ' InStr is one-based and returns 0 when the marker is absent. "YY" also matches inside
            ' "YYYY", which is why the four-digit case is tested first; in "YYYY-XX" both searches
            ' give 1 and the month marker gives 6.
            inicioAñoCorto = InStr(pFormato, "YY")
            inicioMes = InStr(pFormato, "XX")

            'Comprobamos la fecha
            If inicioFormato = 0 Then
                ' An inicioFormato of 0 means the segment is the prefix; any other value is the
                ' offset of a suffix. In both cases the segment is plongitudFormato characters
                ' long.
                numOficialSin = pNumOficial.Substring(0, plongitudFormato)
            Else
                numOficialSin = pNumOficial.Substring(inicioFormato, plongitudFormato)
            End If

            'Comprobación año largo o corto
            If inicioAño <> 0 Then
                ' Takes four characters at the marker position from both texts. CInt on non-digit
                ' text throws; the Catch shows the error and the function returns False.
                añoNumOficial = numOficialSin.Substring(inicioAño - 1, 4)
                añoContador = pFormatoconAño.Substring(inicioAño - 1, 4)
                If CInt(añoNumOficial) <> CInt(añoContador) Then
                    bAño = False
                End If
            ElseIf inicioAño = 0 And inicioAñoCorto <> 0 Then
                ' Two-digit year, compared numerically in the same way as the four-digit case.
                añoNumOficial = numOficialSin.Substring(inicioAñoCorto - 1, 2)
                añoContador = pFormatoconAño.Substring(inicioAñoCorto - 1, 2)
                If CInt(añoNumOficial) <> CInt(añoContador) Then
                    bAño = False
                End If
            Else
                bAño = True
                ' Without a year marker, "$" stands in for the year, so the masking below leaves
                ' both texts unchanged.
                añoNumOficial = "$"
                añoContador = "$"
            End If

            'comprobamos que esté bien el formato sin el año
            '25/10/2007 Comprobar así el formato provoca que si el numOficial no tiene formato por ejemplo no pueda desplazar o dar para atrás
            If pFormato.IndexOf("XX") <> -1 Then
                mesNumOficial = numOficialSin.Substring(inicioMes - 1, 2)
                mesContador = pFormatoconAño.Substring(inicioMes - 1, 2)
                If numOficialSin.Replace(añoNumOficial, "$").Replace(mesNumOficial, "$") <> pFormatoconAño.Replace(añoContador, "$").Replace(mesContador, "$") Then
                    bFormatoconAño = False
                End If
            Else
                If numOficialSin.Replace(añoNumOficial, "$") <> pFormatoconAño.Replace(añoContador, "$") Then
                    bFormatoconAño = False
                End If
            End If


            'Si el formato no está bien no comprobamos ni el mes ni el año
            If bFormatoconAño = False Then
                ' A format mismatch ends the check with False, without asking about year or month.
                MessageBox.Show("El formato del contador introducido no es correcto", "Contador Número", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                comprobarContadorAños = False
                Exit Function
            End If

            'Avisamos si el año no está bien pero aún así dejamos guardamos la ficha
            If bFormatoconAño = True Then
                If bAño = False Then
                    ' The user can keep a different year; answering No leaves bAño False.
                    If MessageBox.Show("El año del contador introducido: " & añoNumOficial & ", es diferente del año del contador actual: " & añoContador & " ." & vbCrLf & "¿ Desea guardar el numero oficial con el año: " & añoNumOficial & " ?", "Formato contador", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        bAño = True
                    Else
                        bAño = False
                    End If
                End If
            End If

            ' If the year was rejected, neither result is assigned and the function returns its
            ' default, False.
            If bAño = True And bFormatoconAño = True Then
                ' The month is checked only after the year is settled, so each segment raises at
                ' most two questions.
                bMes = comprobarContadorMes(pNumOficial, pFormato, inicioFormato, plongitudFormato, pFormatoconAño)
                If bMes = True Then
                    comprobarContadorAños = True
                Else
                    comprobarContadorAños = False
                End If
            End If

        Catch ex As Exception
            ' An error shows its message and the function returns False.
            MessageBox.Show(ex.Message, "comprobarContadorAños", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    'Comprueba el Mes del contador
    Private Function comprobarContadorMes(ByVal pNumOficial As String, _
                                           ByVal pFormato As String, _
                                           ByVal inicioFormato As Integer, _
                                           ByVal plongitudFormato As Integer, _
                                           ByVal pFormatoconAño As String) As Boolean

        ' Checks the two month digits of a segment against the formatted pattern and lets the user
        ' accept a different month. A segment without an XX marker always passes.
        Dim bMes As Boolean = True
        Dim mesNumOficial As String
        Dim mesContador As String
        Dim numOficialSin As String
        Dim inicioMes As Integer

        Try
            'Obtenemos la posición
            inicioMes = InStr(pFormato, "XX")

            'Comprobamos la fecha
            If inicioFormato = 0 Then
                ' Same segment cut as in comprobarContadorAños: the prefix starts at 0, and a
                ' suffix starts at its offset.
                numOficialSin = pNumOficial.Substring(0, plongitudFormato)
            Else
                numOficialSin = pNumOficial.Substring(inicioFormato, plongitudFormato)
            End If

            'Comprobación Mes
            If inicioMes <> 0 Then
                mesNumOficial = numOficialSin.Substring(inicioMes - 1, 2)
                mesContador = pFormatoconAño.Substring(inicioMes - 1, 2)
                ' Numeric comparison of the two-digit month. Non-digit text makes CInt throw, and
                ' the Catch then leaves the result False.
                If CInt(mesNumOficial) <> CInt(mesContador) Then
                    bMes = False
                End If
            Else
                bMes = True
                ' Without a month marker both sides become "$", so the text comparison below also
                ' passes.
                mesNumOficial = "$"
                mesContador = "$"
            End If
            'Comprobamos el mes
            If mesNumOficial <> mesContador Then
                bMes = False
            End If


            'Avisamos si el Mes no está bien pero aún así dejamos guardamos la ficha
            If bMes = False Then
                ' Answering Yes accepts the entered month and lets the number be saved with it.
                If MessageBox.Show("El mes del contador introducido: " & mesNumOficial & ", es diferente del mes del contador actual: " & mesContador & " ." & vbCrLf & "¿ Desea guardar el numero oficial con el mes: " & mesNumOficial & " ?", "Formato contador", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    bMes = True
                Else
                    bMes = False
                End If
            ElseIf bMes = True Then
                bMes = True
            End If
            comprobarContadorMes = bMes
        Catch ex As Exception
            ' An error shows its message and the function returns False.
            MessageBox.Show(ex.Message, "comprobarContadorMes", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

#End Region

#Region "Funciones"

    Public Function redondeo(ByVal pCantidad As Double, _
                             ByVal pDecimales As Integer) As String

        ' Formats a number as text with exactly pDecimales decimals and group separators. For 3
        ' decimals the loop builds "###" and "000", giving the pattern "#,###0.000", so 1234.5
        ' becomes "1,234.500", with the current culture's separators. If formatting fails, the
        ' plain ToString text is returned.
        Dim i As Integer = 1
        Dim dosdec, cerodec As String

        Try
            For i = 1 To pDecimales

                If i = 1 Then
                    dosdec = "#"
                    cerodec = "0"
                Else
                    dosdec = dosdec & "#"
                    cerodec = cerodec & "0"
                End If
            Next
            redondeo = pCantidad.ToString("#," & dosdec & "0." & cerodec & "")

        Catch ex As Exception
            redondeo = pCantidad.ToString()
        End Try
    End Function

    Public Function TarifasCliente(ByVal idCliente As Integer, _
                                   ByVal idTabla As Integer, _
                                   ByVal NombreTabla As String) As DataTable

        Dim dt As New DataTable
        Try

            ' Finds the client's tariff price for one item, among tariffs not tied to any project.
            ' TOP 1 with ORDER BY TarClientes.Orden picks the tariff with the lowest order number.
            ' The item column is "id" + NombreTabla, so NombreTabla "Material" filters on
            ' TarLineas.idMaterial. The result has zero or one row with Precio, Descuento, Nombre
            ' and the label 'PRECIO TARIFA'.
            dt = negFichas.EjecutarSelect(" SELECT " & _
                                        "        TOP 1 " & _
                                        "         Precio, Descuento,Nombre, 'PRECIO TARIFA' AS Seguimiento " & _
                                        " FROM   TarLineas " & _
                                        "        INNER JOIN Tarifa ON TarLineas.idTarifa = Tarifa.idTarifa " & _
                                        "        RIGHT OUTER JOIN TarClientes ON Tarifa.idTarifa = TarClientes.idTarifa " & _
                                        "         LEFT OUTER JOIN TarPryGestion ON Tarifa.idTarifa = TarPryGestion.idTarifa " & _
                                        " WHERE (TarClientes.idCliente = " & idCliente & " ) " & _
                                        "       AND (TarLineas.id" & NombreTabla & " = " & idTabla & ")" & _
                                        "       AND (TarPryGestion.idPryGestion IS NULL) " & _
                                        " ORDER BY TarClientes.Orden ASC", NEGGeneral.General.tipoAcceso.SoloLectura)

            TarifasCliente = dt

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TarifasCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After an error, the table is returned as it stood, normally empty, so callers see no
            ' tariff.
            TarifasCliente = dt
        End Try
    End Function

    Public Function TarifasClienteObra(ByVal idCliente As Integer, _
                               ByVal idTabla As Integer, _
                               ByVal NombreTabla As String, _
                               ByVal idPryGestion As Integer) As DataTable

        Dim dt As New DataTable
        Try

            ' Same lookup as TarifasCliente, restricted to tariffs linked to the given project
            ' through TarPryGestion; the error caption is shared with TarifasCliente.
            dt = negFichas.EjecutarSelect(" SELECT " & _
                                        "        TOP 1 " & _
                                        "         Precio, Descuento,Nombre, 'PRECIO TARIFA' AS Seguimiento " & _
                                        " FROM   TarLineas " & _
                                        "        INNER JOIN Tarifa ON TarLineas.idTarifa = Tarifa.idTarifa " & _
                                        "        RIGHT OUTER JOIN TarClientes ON Tarifa.idTarifa = TarClientes.idTarifa " & _
                                        "         LEFT OUTER JOIN TarPryGestion ON Tarifa.idTarifa = TarPryGestion.idTarifa " & _
                                        " WHERE (TarClientes.idCliente = " & idCliente & " ) " & _
                                        "       AND (TarLineas.id" & NombreTabla & " = " & idTabla & ")" & _
                                        "       AND (TarPryGestion.idPryGestion=" & idPryGestion & ")" & _
                                        "  ORDER BY TarClientes.Orden ASC", NEGGeneral.General.tipoAcceso.SoloLectura)

            TarifasClienteObra = dt

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TarifasCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TarifasClienteObra = dt
        End Try
    End Function

    Public Function PrecioCntFacturable(ByVal pidCntFacturable As Integer) As DataTable
        Dim dt As New DataTable

        Try
            ' Returns price, description, IVA value and IVA type of a billable concept. The INNER
            ' JOIN with TipIva drops concepts without an IVA type, which then take the fallback
            ' branch below.
            CadenaSQL = " SELECT Precio,Descripcion, TipIva.ValorReal,TipIva.idTipIva " & _
                        " FROM CntFacturable INNER JOIN " & _
                        " TipIva ON CntFacturable.idTipIva = TipIva.idTipIva " & _
                        " WHERE  (idCntFacturable = " & pidCntFacturable & ")"

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count = 0 Then
                ' The id serves as the display text if the description cannot be read.
                Dim desCnt As String = pidCntFacturable.ToString
                ' The parameter has to be added to Conexion before CargarDataTable, which runs the
                ' query that references @idCntFacturable.
                Conexion.AgregarParametro("idCntFacturable", pidCntFacturable)
                Dim dtDes As DataTable = Conexion.CargarDataTable(" SELECT Descripcion FROM CntFacturable WHERE (idCntFacturable = @idCntFacturable)", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SoloLectura, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.SoloLectura)
                If dtDes.Rows.Count > 0 Then desCnt = dtDes.Rows(0).Item(0).ToString
                ' Only the first two columns, Precio and Descripcion, receive 0; the IVA columns
                ' stay null.
                dt.Rows.Add(0, 0)
                MessageBox.Show("El Concepto Facturable : " & desCnt & vbCrLf & " no tiene ningun precio ni iva asignado ", "Precio concepto Facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            PrecioCntFacturable = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EnlazarCntFacturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After an error, the table is returned as it stood.
            PrecioCntFacturable = dt
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the client has no annex row joined to a payment condition, and stores the
    ''' same value in SinFilas so that a later EnlazarFormaCondicionPago call skips its warning.
    ''' There is no Try block here, so query errors reach the caller.
    ''' </summary>
    Public Function ComprobarEnlazarFormaCondicionPago(ByVal pidCliente As Integer) As Boolean
        Dim dt As New DataTable
        SinFilas = False
        ' Same query as EnlazarFormaCondicionPago; both have to change together for the flag to
        ' match what that method finds.
        CadenaSQL = " SELECT CliAnexo.idTipFormaPago, CnPago.Descripcion, CnPago.DtoProntoPago, " & _
                        "       CnPago.RecargoFinanciero, CliAnexo.idTipIva,CliAnexo.idCnPago " & _
                        " FROM  CliAnexo " & _
                        "       INNER JOIN  CnPago ON CliAnexo.idCnPago = CnPago.idCnPago " & _
                        " WHERE (idCliente = " & pidCliente & ")"

        dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)

        If dt.Rows.Count = 0 Then
            SinFilas = True
        End If

        Return SinFilas
    End Function

    Public Function EnlazarFormaCondicionPago(ByVal pidCliente As Integer) As DataTable
        Dim dt As New DataTable
        Try
            ' Returns payment method, condition description, pronto pago, surcharge, IVA type and
            ' condition id for a client. On success the result holds at least one row.
            CadenaSQL = " SELECT CliAnexo.idTipFormaPago, CnPago.Descripcion, CnPago.DtoProntoPago, " & _
                        "       CnPago.RecargoFinanciero, CliAnexo.idTipIva,CliAnexo.idCnPago " & _
                        " FROM  CliAnexo " & _
                        "       INNER JOIN  CnPago ON CliAnexo.idCnPago = CnPago.idCnPago " & _
                        " WHERE (idCliente = " & pidCliente & ")"

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)

            If dt.Rows.Count = 0 Then
                ' The warning depends on SinFilas from the most recent
                ' ComprobarEnlazarFormaCondicionPago call, whichever client that call was for.
                If SinFilas = False Then
                    MessageBox.Show("El Cliente seleccionado no tiene ninguna forma de pago o condición de pago asignada", "Comprobar Datos Cliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Default row: zero ids and amounts, an empty description and 3 as idTipIva.
                dt.Rows.Add(0, "", 0, 0, 3, 0)

            Else
                ' A null IVA type is first set to 0, so that the next test can convert it.
                If IsDBNull(dt.Rows(0).Item(4)) = True Then
                    dt.Rows(0).Item(4) = 0
                End If

                ' 0 is replaced by 3, the same IVA type that the default row uses.
                If CInt(dt.Rows(0).Item(4)) = 0 Then
                    dt.Rows(0).Item(4) = 3
                End If
            End If
            EnlazarFormaCondicionPago = dt
        Catch ex As Exception
            ' An error shows its message and the function returns Nothing.
            MessageBox.Show(ex.Message, "EnlazarFormaCondicionCobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Function DescripcionCondicionPago(ByVal pidCnPago As Integer) As DataTable
        Dim dt As New DataTable
        Try

            ' Returns description, surcharge and pronto pago of one payment condition. The result
            ' has zero rows when the id is unknown, and is Nothing after an error.
            If pidCnPago.ToString <> "" Then
                CadenaSQL = " SELECT Descripcion,RecargoFinanciero,DtoProntoPago " & _
                            " FROM CnPago WHERE (idCnPago = " & pidCnPago & ")"

                dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
                DescripcionCondicionPago = dt
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "DescripcionCondicionPago", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function


    Private Function PrecioMaterialCliente(ByVal pidCliente As Integer, _
                                           ByVal pidMaterial As Integer, _
                                           ByVal pTabla As String) As DataTable

        Dim dt As New DataTable
        Try

            ' Client-specific price: "MATERIAL" reads RlMatCli and "CNTFACTURABLE" reads RlCntCli,
            ' with pTabla compared case-insensitively. Discount and a label identifying the source
            ' come with the price.
            If pTabla.ToUpper = "MATERIAL" Then
                CadenaSQL = " SELECT Precio, Descuento, '' AS Nombre, 'PRECIO MATERIAL CLIENTE' AS Seguimiento " & _
                            " FROM RlMatCli " & _
                            " WHERE (idMaterial = " & pidMaterial & " ) AND (idCliente = " & pidCliente & ") "
            ElseIf pTabla.ToUpper = "CNTFACTURABLE" Then
                CadenaSQL = " SELECT Precio, Descuento, '' AS Nombre, 'PRECIO CNTFACTURABLE CLIENTE' AS Seguimiento " & _
                           " FROM RlCntCli " & _
                           " WHERE (idCliente =  " & pidCliente & ") AND (idCntFacturable = " & pidMaterial & ") "
            End If

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count = 0 Then
                ' A missing row is replaced by a sentinel with Precio -1, which PrecioCliente
                ' tests before moving on to tariffs. The label is built from pTabla as passed, so
                ' "Material" gives "PRECIO Material CLIENTE".
                dt.Rows.Add(-1, 0, "", "PRECIO " & pTabla & " CLIENTE")
            End If

            PrecioMaterialCliente = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "PrecioMaterialCliente", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Information)
        End Try

    End Function

    Public Function PrecioMaterialGenerico(ByVal pidMaterial As Integer, _
                                           ByVal pTabla As String) As DataTable
        Dim dt As New DataTable
        Try
            ' Generic sale price with discount 0. For materials it is PrecioVenta from MatAnexo,
            ' and for concepts it is Precio from CntFacturable.
            If pTabla.ToUpper = "MATERIAL" Then
                CadenaSQL = " SELECT PrecioVenta, 0 AS Descuento, '' as Nombre, 'PRECIO MATERIAL GENERICO' AS Seguimiento  " & _
                            " FROM  MatAnexo " & _
                            " WHERE (idMaterial = " & pidMaterial & ")"
            ElseIf pTabla.ToUpper = "CNTFACTURABLE" Then
                CadenaSQL = " SELECT Precio, 0 AS Descuento, '' as Nombre, 'PRECIO CONCEPTO GENERICO' AS Seguimiento " & _
                            " FROM CntFacturable " & _
                            " WHERE (idCntFacturable = " & pidMaterial & ") "

            End If
            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count = 0 Then
                ' Without a row, a row with only the first column set to 0 is added and the user
                ' is told.
                dt.Rows.Add(0)
                MessageBox.Show("El material seleccionado no tiene precio asignado", "Precio material", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            PrecioMaterialGenerico = dt
        Catch ex As Exception
            ' After an error, the table is returned without any message.
            PrecioMaterialGenerico = dt
        End Try
    End Function

    Public Function PrecioMaterialGenericoCompra(ByVal pidMaterial As Integer, _
                                             ByVal pTabla As String) As DataTable
        Dim dt As New DataTable
        Try
            ' Ids 0 and -1 skip the query and return a single row with price 0, without any
            ' message.
            If pidMaterial <> 0 And pidMaterial <> -1 Then
                If pTabla.ToUpper = "MATERIAL" Then
                    ' Generic purchase price for materials: PrecioCoste exposed as Precio, with
                    ' discount 0.
                    CadenaSQL = " SELECT PrecioCoste as Precio, 0 AS Descuento, '' as Nombre, 'PRECIO MATERIAL GENERICO' AS Seguimiento  " & _
                                " FROM  MatAnexo " & _
                                " WHERE (idMaterial = " & pidMaterial & ")"

                End If
                dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
                ' A material without a cost row gets a 0 row and a message naming its id.
                If dt.Rows.Count = 0 Then
                    dt.Rows.Add(0)
                    MessageBox.Show("El material" & pidMaterial.ToString & ", no tiene precio asignado", "Precio material", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                PrecioMaterialGenericoCompra = dt
            Else
                dt.Rows.Add(0)
                PrecioMaterialGenericoCompra = dt
            End If

        Catch ex As Exception
            PrecioMaterialGenericoCompra = dt
        End Try
    End Function

    Public Function PrecioCliente(ByVal pidCliente As Integer, _
                                  ByVal pidMaterial As Integer, _
                                  ByVal pTabla As String, Optional ByVal pidPryGestion As Integer = -1)
        Dim dt As New DataTable
        Dim dtTarifa As New DataTable
        Dim dtTarifaObra As New DataTable
        Try
            ' Picks a sale price in a fixed priority order: the client-specific price, then the
            ' project tariff when a project is given, then the client's general tariff, then the
            ' generic price. Example: no client price, project 12 without a project tariff, but a
            ' client tariff exists, so the client tariff row is returned. No return type is
            ' declared, so the result is an Object holding a DataTable, or Nothing after an error.
            dt = PrecioMaterialCliente(pidCliente, pidMaterial, pTabla)
            ' -1 in Precio is the PrecioMaterialCliente sentinel for "no client price". Late
            ' binding compares the cell with -1.
            If dt.Rows(0).Item(0) = -1 Then
                ' Antes de mirar el precio generico debemos buscar si hay alguna tarifa
                If pidPryGestion <> -1 Then
                    dtTarifaObra = TarifasClienteObra(pidCliente, pidMaterial, pTabla, pidPryGestion)
                    ' Exactly one row means a tariff was found; TOP 1 returns at most one.
                    If dtTarifaObra.Rows.Count = 1 Then
                        Return dtTarifaObra
                    Else
                        dtTarifa = TarifasCliente(pidCliente, pidMaterial, pTabla)
                        If dtTarifa.Rows.Count = 1 Then
                            Return dtTarifa
                        Else
                            ' The generic price is the last resort and, unless an error occurs,
                            ' yields a row.
                            dtTarifa = PrecioMaterialGenerico(pidMaterial, pTabla)
                            Return dtTarifa
                        End If
                    End If
                Else
                    ' Without a project (-1), project tariffs are never consulted.
                    dtTarifa = TarifasCliente(pidCliente, pidMaterial, pTabla)
                    If dtTarifa.Rows.Count = 1 Then
                        Return dtTarifa
                    Else
                        dtTarifa = PrecioMaterialGenerico(pidMaterial, pTabla)
                        Return dtTarifa
                    End If
                End If
            Else
                Return dt
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "PrecioCliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Function PrecioProveedor(ByVal pidProveedor As Integer, _
                                    ByVal pidMaterial As Integer) As DataTable
        ' De momento unicamente hay precio proveedor para materiales
        Dim dt As New DataTable
        Dim dtMaterial As New DataTable
        Dim dtMaterialCoste As New DataTable
        Try

            ' Purchase price for a material. The supplier-specific price is used unless it is the
            ' -1 sentinel or a null Precio (which reads as empty text); in those cases the generic
            ' cost is used.
            dt = PrecioMaterialProveedor(pidProveedor, pidMaterial)
            If dt.Rows(0).item(0).ToString = "-1" Or dt.Rows(0).item(0).ToString = "" Then
                dtMaterialCoste = PrecioMaterialGenericoCompra(pidMaterial, "MATERIAL")
                PrecioProveedor = dtMaterialCoste

            Else
                dt.Rows(0).Item("Precio") = dt.Rows(0).Item("Precio")
                ' Labels the row so that callers can show where the price came from.
                dt.Rows(0).Item("Seguimiento") = "PRECIO MATERIAL PROVEEDOR"
                PrecioProveedor = dt
            End If
        Catch ex As Exception
            ' An error shows its message and the function returns Nothing.
            MessageBox.Show(ex.Message, "PrecioProveedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    Public Function PrecioMaterialProveedor(ByVal pidProveedor As Integer, _
                                   ByVal pidMaterial As Integer) As DataTable

        Dim dt As New DataTable
        Try

            ' Supplier price and discount from RlMatPro for one supplier and material.
            CadenaSQL = " SELECT Precio, Descuento, '' AS Nombre, 'PRECIO MATERIAL PROVEEDOR' AS Seguimiento " & _
                        " FROM RlMatPro " & _
                        " WHERE (idProveedor = " & pidProveedor & " ) AND (idMaterial = " & pidMaterial & ") "

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count = 0 Then
                ' Without a row, a sentinel with Precio -1 and discount 0 is added;
                ' PrecioProveedor tests for it.
                dt.Rows.Add(-1, 0, "", "PRECIO MATERIAL PROVEEDOR")
            End If

            PrecioMaterialProveedor = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "PrecioMaterialProveedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    Public Function ivaMaterial(ByVal pidMaterial As Integer) As DataTable

        Dim dt As New DataTable
        Try
            ' IVA value and type id of a material's IVA type.
            CadenaSQL = " SELECT TipIva.ValorReal,TipIva.idTipIva " & _
                       " FROM   MatAnexo INNER JOIN " & _
                       "        TipIva ON MatAnexo.idTipIva = TipIva.idTipIva " & _
                       " WHERE  (MatAnexo.idMaterial = " & pidMaterial & " )"
            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)

            ' Exactly one row is returned as it is. Otherwise a row (0, 0) is appended, so a
            ' material without an IVA type reads as 0 in Rows(0).
            If dt.Rows.Count = 1 Then
                ivaMaterial = dt
                Exit Function
            Else
                dt.Rows.Add(0, 0)
                ivaMaterial = dt
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ivaMaterial", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Function DescuentoProveedor(ByVal pidProveedor As Integer) As Double
        Dim dt As New DataTable
        Try

            ' The supplier's general discount. A null column and a missing supplier row both give
            ' 0.
            CadenaSQL = " SELECT ISNULL(Descuento,0) " & _
                        " FROM ProAnexo " & _
                        " WHERE (idProveedor= " & pidProveedor & " )  "

            dt = negFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.SoloLectura)
            If dt.Rows.Count = 0 Then dt.Rows.Add(0)

            DescuentoProveedor = dt.Rows(0).Item(0)

        Catch ex As Exception
            ' An error shows its message and the function returns 0.
            MessageBox.Show(ex.Message, "DescuentoProveedor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

    Public Sub comprobarRelacionesPry(ByVal pidPryGestion As Integer, _
                                  ByVal pTablaPrincipal As String, _
                                  ByVal pTablaLinea As String, _
                                  ByVal pidTablaPrincipal As Integer)

        ' Brings RLPRYPRE in line with a document's lines for one project. For each line, records
        ' for the same project receive the line's current quantity, records for other projects
        ' lose the line id, and a new record is inserted when none for this project exists.
        ' Project 0 skips all the work.
        Dim dtLineas As DataTable
        Dim cantidad As Double
        Dim idMat As Integer
        Dim dt As DataTable
        Dim i As Integer
        Dim idPryGestion As Integer
        Dim idRlPryPre As Integer
        Dim idPryGestionBD As Integer
        Dim idRlPryPreBD As Integer
        Dim def As Integer
        Dim k As Integer
        Dim idMax As Integer
        Dim idMax2 As Integer

        Try

            If pidPryGestion.ToString <> "" And pidPryGestion.ToString <> "0" Then

                dtLineas = New DataTable
                ' Lines are the rows of pTablaLinea whose "id" + pTablaPrincipal equals
                ' pidTablaPrincipal.
                dtLineas = negFichas.EjecutarSelect("SELECT * FROM " & pTablaLinea & " WHERE id" & pTablaPrincipal & "=" & pidTablaPrincipal, NEGGeneral.General.tipoAcceso.SoloLectura)

                If dtLineas.Rows.Count > 0 Then

                    For i = 0 To dtLineas.Rows.Count - 1

                        ' The line's key column, "id" + pTablaLinea, also identifies the line in
                        ' RLPRYPRE.
                        idMat = dtLineas.Rows(i).Item("id" & pTablaLinea)
                        cantidad = dtLineas.Rows(i).Item("Cantidad")

                        dt = New DataTable
                        dt = negFichas.EjecutarSelect("SELECT * FROM RLPRYPRE WHERE id" & pTablaLinea & "=" & idMat, NEGGeneral.General.tipoAcceso.SoloLectura)

                        If dt.Rows.Count > 0 Then ' Si en la tabla RLPRYPRE ya existe un idmat pero existen varios para ese idmat (repiten en los diferentes pts)

                            If dt.Rows.Count = 1 Then
                                idPryGestion = dt.Rows(0).Item("idPryGestion")
                                idRlPryPre = dt.Rows(0).Item("idRlPryPre")


                                If idPryGestion = pidPryGestion Then ' Si el pt es el mismo que el de la PRY de salida
                                    ' FormatoSql prepares the quantity text before it is placed
                                    ' into the statement.
                                    negFichas.EjecutarSQL("UPDATE RLPRYPRE SET Cantidad=" & negFichas.FormatoSql(cantidad.ToString) & " WHERE idRlPryPre=" & idRlPryPre, NEGGeneral.General.tipoAcceso.SoloLectura)

                                Else ' Si el pt es diferente al de la PRY de salida

                                    ' Detaching keeps the other project's record but removes its
                                    ' link to this line.
                                    negFichas.EjecutarSQL("UPDATE RLPRYPRE SET id" & pTablaLinea & "=NULL WHERE idRlPryPre=" & idRlPryPre, NEGGeneral.General.tipoAcceso.SoloLectura)
                                    ' The new key comes from CalcularIdMaximo on RLPRYPRE, read
                                    ' just before the insert that uses it.
                                    idMax = negFichas.CalcularIdMaximo("RLPRYPRE", NEGGeneral.General.tipoAcceso.SoloLectura)

                                    negFichas.EjecutarSQL("INSERT INTO RLPRYPRE (idRlPryPre, idPryGestion, Cantidad, id" & pTablaLinea & ") VALUES (" & idMax & ", " & pidPryGestion & ", " & negFichas.FormatoSql(cantidad.ToString) & ", " & idMat & ")", NEGGeneral.General.tipoAcceso.SoloLectura)
                                End If

                            ElseIf dt.Rows.Count > 1 Then
                                ' Si en la tabla RLPRYPRE varios registros con un idmat

                                def = 0
                                ' def counts the records that belong to this project. If there are
                                ' several, each of them receives the quantity.
                                For k = 0 To dt.Rows.Count - 1

                                    idPryGestionBD = dt.Rows(k).Item("idPryGestion")
                                    idRlPryPreBD = dt.Rows(k).Item("idRlPryPre")


                                    If idPryGestionBD = pidPryGestion Then
                                        ' Si tiene en la tabla RLPRYPRE un idPryGestion diferente a el de pTablaPrincipal
                                        negFichas.EjecutarSQL("UPDATE RLPRYPRE SET Cantidad=" & negFichas.FormatoSql(cantidad.ToString) & " WHERE idRlPryPre=" & idRlPryPreBD, NEGGeneral.General.tipoAcceso.SoloLectura)
                                        def = def + 1
                                    Else
                                        ' Tiene un idmat que se repite pero en otro proyecto diferente al actual
                                        ' Hay que poner el idMat a null
                                        negFichas.EjecutarSQL("UPDATE RLPRYPRE SET id" & pTablaLinea & "=NULL WHERE idRlPryPre=" & idRlPryPreBD, NEGGeneral.General.tipoAcceso.SoloLectura)

                                    End If

                                Next

                                ' Inserts only when no record belonged to this project. Example:
                                ' records for projects 3 and 5 with current project 4 means both
                                ' are detached and one record for 4 is inserted.
                                If def = 0 Then ' Si todos los idPryGestion de dt son diferentes al de pTablaPrincipal (salal pryGestion de la entidad del Boton)
                                    idMax2 = negFichas.CalcularIdMaximo("RLPRYPRE", NEGGeneral.General.tipoAcceso.SoloLectura)
                                    negFichas.EjecutarSQL("INSERT INTO RLPRYPRE (idRlPryPre, idPryGestion, Cantidad, id" & pTablaLinea & ") VALUES (" & idMax2 & ", " & pidPryGestion & ", " & negFichas.FormatoSql(cantidad.ToString) & ", " & idMat & ")", NEGGeneral.General.tipoAcceso.SoloLectura)

                                End If
                            End If

                        Else ' El idMat no esta en la tabla RLPRYPRE; hay que crear un registro nuevo
                            ' First link for this line: a new record with the line's id, the
                            ' project and the quantity.
                            idMax = negFichas.CalcularIdMaximo("RLPRYPRE", NEGGeneral.General.tipoAcceso.SoloLectura)
                            negFichas.EjecutarSQL("INSERT INTO RLPRYPRE (idRlPryPre, idPryGestion, Cantidad, id" & pTablaLinea & ") VALUES (" & idMax & ", " & pidPryGestion & ", " & negFichas.FormatoSql(cantidad.ToString) & ", " & idMat & ")", NEGGeneral.General.tipoAcceso.SoloLectura)

                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' An error stops processing of the remaining lines; statements already executed stay
            ' applied.
            MessageBox.Show(ex.Message, "comprobarRelacionesPry", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

#Region "Funciones Multiples Unidades"

    Public Function ConversionVentas(ByVal NumOficial As String, _
                                     ByVal idMaterial As Integer, _
                                     ByVal Cantidad As Double, _
                                     ByVal TipoUdCantidad As String) As Double

        ' Converts a quantity between a material's internal unit and its sale unit, with
        ' TipoUdCantidad naming the unit the value is in. Factors come from MatUdMedidaAB, looked
        ' up first in the internal-to-sale direction and then in reverse. Missing data is replaced
        ' by defaults and reported in one message at the end.
        Dim DesMaterial, RefMaterial As String
        Dim dtMatUd As New DataTable
        Dim dtIncidencias As DataTable
        dtIncidencias = New DataTable
        Dim udVenta As Integer
        Dim udInterna As Integer
        Dim dtUdV As DataTable
        Dim factor As Double


        Try
            dtIncidencias.Columns.Add("INCIDENCIAS")
            Dim dtInfMaterial As New DataTable


            ' Without a material row the quantity is returned unchanged.
            dtInfMaterial = negFichas.EjecutarSelect("SELECT * FROM Material WHERE idMaterial=" & idMaterial, NEGGeneral.General.tipoAcceso.SoloLectura)

            If dtInfMaterial.Rows.Count > 0 Then

                DesMaterial = dtInfMaterial.Rows(0).Item("Descripcion").ToString
                RefMaterial = dtInfMaterial.Rows(0).Item("Referencia").ToString

                dtMatUd = negFichas.EjecutarSelect("SELECT * FROM RlMatUdMedida WHERE Interna=1 AND idMaterial=" & idMaterial, NEGGeneral.General.tipoAcceso.SoloLectura)

                If dtMatUd.Rows.Count > 0 Then

                    ' A null internal unit becomes 0 and is recorded as an incident.
                    If dtMatUd.Rows(0).Item("idTipUnidadMedida").ToString = "" Then
                        udInterna = 0
                        dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definida la unidad de medida interna correctamente.")
                    Else
                        udInterna = dtMatUd.Rows(0).Item("idTipUnidadMedida")
                    End If

                    dtUdV = New DataTable
                    dtUdV = negFichas.EjecutarSelect("SELECT * FROM RlMatUdMedida WHERE Venta=1 AND idMaterial=" & idMaterial, NEGGeneral.General.tipoAcceso.SoloLectura)

                    If dtUdV.Rows.Count > 0 Then

                        If dtUdV.Rows(0).Item("idTipUnidadMedida").ToString = "" Then
                            udVenta = 0
                            dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definida la unidad de medida venta correctamente.")
                        Else
                            udVenta = dtUdV.Rows(0).Item("idTipUnidadMedida")
                        End If

                        ' When sale and internal units are the same, no conversion is needed.
                        If udVenta = udInterna Then
                            ConversionVentas = Cantidad
                        Else

                            Dim dtFactorAB As New DataTable
                            ' Row with A = internal and B = sale: a "VENTA" quantity is divided by
                            ' the factor and an "INTERNA" one is multiplied. With factor 12, 24 in
                            ' VENTA gives 2, and 2 in INTERNA gives 24.
                            dtFactorAB = negFichas.EjecutarSelect("SELECT * FROM MatUdMedidaAB WHERE idMaterial=" & idMaterial & " AND idTipUniMedA=" & udInterna & "AND idTipUniMedB=" & udVenta, NEGGeneral.General.tipoAcceso.SoloLectura)

                            If dtFactorAB.Rows.Count > 0 Then

                                ' A null factor falls back to 1, which leaves the quantity
                                ' unchanged, and is reported.
                                If dtFactorAB.Rows(0).Item("factor").ToString = "" Then
                                    factor = 1
                                    dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definido el factor entre sus unidades correctamente.")
                                Else
                                    factor = dtFactorAB.Rows(0).Item("factor")
                                End If

                                ' Any other value of TipoUdCantidad matches no case, so the
                                ' function returns 0.
                                Select Case TipoUdCantidad.ToUpper
                                    Case "VENTA"
                                        ConversionVentas = Cantidad / factor

                                    Case "INTERNA"
                                        ConversionVentas = Cantidad * factor
                                End Select

                            Else

                                Dim dtFactorBA As New DataTable
                                ' Reverse row, with A = sale and B = internal: the operations
                                ' swap, so with factor 12, 2 in VENTA gives 24.
                                dtFactorBA = negFichas.EjecutarSelect("SELECT * FROM MatUdMedidaAB WHERE idMaterial=" & idMaterial & " AND idTipUniMedA=" & udVenta & "AND idTipUniMedB=" & udInterna, NEGGeneral.General.tipoAcceso.SoloLectura)

                                If dtFactorBA.Rows.Count > 0 Then

                                    If dtFactorBA.Rows(0).Item("factor").ToString = "" Then
                                        factor = 1
                                        dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definido el factor entre sus unidades correctamente.")
                                    Else
                                        factor = dtFactorBA.Rows(0).Item("factor")
                                    End If
                                Else
                                    ' With no factor row in either direction, factor 1 is used;
                                    ' the quantity is unchanged, but the incident is reported.
                                    factor = 1
                                    dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definido el factor entre sus unidades. ")
                                End If

                                Select Case TipoUdCantidad.ToUpper
                                    Case "VENTA"
                                        ConversionVentas = Cantidad * factor

                                    Case "INTERNA"
                                        ConversionVentas = Cantidad / factor
                                End Select

                            End If
                        End If

                    Else

                        ' Without a sale-unit row, the quantity is returned unchanged.
                        ConversionVentas = Cantidad

                    End If

                Else

                    ' Without an internal-unit row, the quantity is returned unchanged.
                    ConversionVentas = Cantidad

                End If

            Else

                ConversionVentas = Cantidad

            End If

            ' All incidents are shown together in one message after the result has been computed.
            If dtIncidencias.Rows.Count > 0 Then
                Dim cadIncidencias As String = "En el calculo de la unidad se encontraron las siguientes incidencias: " & vbCrLf
                Dim j As Integer
                Dim cadIncidencia As String
                For j = 0 To dtIncidencias.Rows.Count - 1
                    cadIncidencia = "  · " & dtIncidencias.Rows(j).Item("INCIDENCIAS").ToString & vbCrLf
                    cadIncidencias = cadIncidencias & cadIncidencia
                Next
                cadIncidencias = cadIncidencias & "Revise la información con incidencias. Se han utilizado valores por defecto: Para la unidades con incidencia UD.; Para el factor 1."
                MessageBox.Show(cadIncidencias, "Incidencias en la cantidad", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The result has already been assigned in whichever branch ran.
            Exit Function

        Catch ex As Exception
            ' An error shows its message and the function returns 0.
            MessageBox.Show(ex.Message, "ConversionVentas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function


    Public Function ConversionCompras(ByVal NumOficial As String, _
                                      ByVal idMaterial As Integer, _
                                      ByVal Cantidad As Double, _
                                      ByVal TipoUdCantidad As String) As Double

        ' Same procedure as ConversionVentas, using the purchase unit (Compra=1) and the keyword
        ' "COMPRA"; the incident texts still name the delivery note.
        Dim DesMaterial, RefMaterial As String
        Dim dtMatUd As New DataTable
        Dim dtIncidencias As DataTable
        dtIncidencias = New DataTable
        Dim udCompra As Integer
        Dim udInterna As Integer
        Dim dtUdC As DataTable
        Dim factor As Double


        Try
            dtIncidencias.Columns.Add("INCIDENCIAS")
            Dim dtInfMaterial As New DataTable


            dtInfMaterial = negFichas.EjecutarSelect("SELECT * FROM Material WHERE idMaterial=" & idMaterial, NEGGeneral.General.tipoAcceso.SoloLectura)

            If dtInfMaterial.Rows.Count > 0 Then

                DesMaterial = dtInfMaterial.Rows(0).Item("Descripcion").ToString
                RefMaterial = dtInfMaterial.Rows(0).Item("Referencia").ToString

                dtMatUd = negFichas.EjecutarSelect("SELECT * FROM RlMatUdMedida WHERE Interna=1 AND idMaterial=" & idMaterial, NEGGeneral.General.tipoAcceso.SoloLectura)

                If dtMatUd.Rows.Count > 0 Then

                    If dtMatUd.Rows(0).Item("idTipUnidadMedida").ToString = "" Then
                        udInterna = 0
                        dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definida la unidad de medida interna correctamente.")
                    Else
                        udInterna = dtMatUd.Rows(0).Item("idTipUnidadMedida")
                    End If

                    dtUdC = New DataTable
                    dtUdC = negFichas.EjecutarSelect("SELECT * FROM RlMatUdMedida WHERE Compra=1 AND idMaterial=" & idMaterial, NEGGeneral.General.tipoAcceso.SoloLectura)

                    If dtUdC.Rows.Count > 0 Then

                        If dtUdC.Rows(0).Item("idTipUnidadMedida").ToString = "" Then
                            udCompra = 0
                            dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definida la unidad de medida Compra correctamente.")
                        Else
                            udCompra = dtUdC.Rows(0).Item("idTipUnidadMedida")
                        End If

                        ' When purchase and internal units are the same, no conversion is needed.
                        If udCompra = udInterna Then
                            ConversionCompras = Cantidad
                        Else

                            Dim dtFactorAB As New DataTable
                            ' Row with A = internal and B = purchase: "COMPRA" divides by the
                            ' factor and "INTERNA" multiplies. With factor 6, 12 in COMPRA gives
                            ' 2.
                            dtFactorAB = negFichas.EjecutarSelect("SELECT * FROM MatUdMedidaAB WHERE idMaterial=" & idMaterial & " AND idTipUniMedA=" & udInterna & "AND idTipUniMedB=" & udCompra, NEGGeneral.General.tipoAcceso.SoloLectura)

                            If dtFactorAB.Rows.Count > 0 Then

                                If dtFactorAB.Rows(0).Item("factor").ToString = "" Then
                                    factor = 1
                                    dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definido el factor entre sus unidades correctamente.")
                                Else
                                    factor = dtFactorAB.Rows(0).Item("factor")
                                End If

                                ' Any other value of TipoUdCantidad matches no case, so the
                                ' function returns 0.
                                Select Case TipoUdCantidad.ToUpper
                                    Case "COMPRA"
                                        ConversionCompras = Cantidad / factor

                                    Case "INTERNA"
                                        ConversionCompras = Cantidad * factor
                                End Select

                            Else

                                Dim dtFactorBA As New DataTable
                                ' Reverse row, with A = purchase and B = internal: the operations
                                ' swap, so with factor 6, 2 in COMPRA gives 12.
                                dtFactorBA = negFichas.EjecutarSelect("SELECT * FROM MatUdMedidaAB WHERE idMaterial=" & idMaterial & " AND idTipUniMedA=" & udCompra & "AND idTipUniMedB=" & udInterna, NEGGeneral.General.tipoAcceso.SoloLectura)

                                If dtFactorBA.Rows.Count > 0 Then

                                    If dtFactorBA.Rows(0).Item("factor").ToString = "" Then
                                        factor = 1
                                        dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definido el factor entre sus unidades correctamente.")
                                    Else
                                        factor = dtFactorBA.Rows(0).Item("factor")
                                    End If
                                Else
                                    ' With no factor row in either direction, factor 1 leaves the
                                    ' quantity unchanged, and the incident is reported.
                                    factor = 1
                                    dtIncidencias.Rows.Add("Albarán: " & NumOficial & ". El material " & DesMaterial & " de Ref.:  " & RefMaterial & " no tiene definido el factor entre sus unidades. ")
                                End If

                                Select Case TipoUdCantidad.ToUpper
                                    Case "COMPRA"
                                        ConversionCompras = Cantidad * factor

                                    Case "INTERNA"
                                        ConversionCompras = Cantidad / factor
                                End Select

                            End If
                        End If

                    Else

                        ConversionCompras = Cantidad

                    End If

                Else

                    ConversionCompras = Cantidad

                End If

            Else

                ConversionCompras = Cantidad

            End If

            ' All incidents are shown together in one message after the result has been computed.
            If dtIncidencias.Rows.Count > 0 Then
                Dim cadIncidencias As String = "En el calculo de la unidad se encontraron las siguientes incidencias: " & vbCrLf
                Dim j As Integer
                Dim cadIncidencia As String
                For j = 0 To dtIncidencias.Rows.Count - 1
                    cadIncidencia = "  · " & dtIncidencias.Rows(j).Item("INCIDENCIAS").ToString & vbCrLf
                    cadIncidencias = cadIncidencias & cadIncidencia
                Next
                cadIncidencias = cadIncidencias & "Revise la información con incidencias. Se han utilizado valores por defecto: Para la unidades con incidencia UD.; Para el factor 1."
                MessageBox.Show(cadIncidencias, "Incidencias en la cantidad", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Exit Function

        Catch ex As Exception
            ' An error shows its message and the function returns 0.
            MessageBox.Show(ex.Message, "ConversionCompras", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function


#End Region

End Class
