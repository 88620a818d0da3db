' Builds and prints a patient label sheet from a Windows form. The constructor fills the patient
' header, the birth year and four combo boxes from SQL Server, using the patient id it stores. The
' label-cell buttons record a start and an end position on the sheet in PosEti and PosFinEti. The
' print button looks up the label report file in CFGINFORME for idCfgCampoRel and runs a stored
' procedure with the on-screen values and those positions. It then sends the result straight to
' the printer through a hidden report form that is closed and disposed once the attempt ends.
Imports System.data.sqlclient
Imports System.Data
Imports CLPComboBox

Partial Public Class frmEtiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The name parts are used only for display, in "Apellido1 Apellido2, Nombre" order; for
    ''' example Nombre A, Apellido1 B and Apellido2 C show as "B C, A". The id becomes the history
    ''' number and the key for every patient-specific load.
    ''' </summary>
    Sub New(ByVal Nombre As String, ByVal Apellido1 As String, ByVal Apellido2 As String, ByVal id As String, ByVal pidCfgCampo As Integer, ByVal pidCfgCampoRel As Integer)

        Try

            InitializeComponent()

            ' idPaciente must be set before the loaders below, since CargarAnyoNacimiento reads
            ' the field directly and the combo loaders receive it to filter by patient.
            idPaciente = id
            txtHistoria.Text = idPaciente
            txtPaciente.Text = Apellido1 + " " + Apellido2 + ", " + Nombre

            ' CargarAnyoNacimiento has no Try of its own, so a failure there jumps to the Catch
            ' below. That skips the remaining loads and the assignment of idCfgCampoRel, which the
            ' print handler needs. The combo loaders catch their own errors, so a failure in one
            ' of them lets the constructor continue.
            CargarAnyoNacimiento()
            CargarComboEspecialidad("tipdepartamento", "destipdepartamento", cmbTipDepartamento)
            CargarComboOpcion("paccontacto", "opcion", cmbpaccontacto_2, idPaciente)
            CargarComboEntidad("entfacturable", "razonsocial", cmbentfacturable_1, idPaciente)
            CargarComboDoctor("PBuscar_DoctorActivo", "doctor", CmbDoctor)

            '' VARIBLES GLOBALES
            idCfgCampo = pidCfgCampo
            ' idCfgCampoRel selects which CFGINFORME row supplies the label report when printing.
            idCfgCampoRel = pidCfgCampoRel
        Catch ex As Exception
            ' Errors are only reported to the user; construction still completes with whatever was
            ' loaded.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub CargarAnyoNacimiento()

        Dim dtAnyoNacimiento As New DataTable

        ' Reads the Fecha column of the patient's PACANEXO row. Single quotes in the id are
        ' doubled so they stay inside the SQL string literal; for example O'1 is sent as 'O''1'.
        dtAnyoNacimiento = NGSQL.EjecutarSelect("SELECT Fecha FROM PACANEXO WHERE IDPACIENTE='" & Replace(idPaciente, "'", "''") & "'", NEGGeneral.General.tipoAcceso.SqlServer)
        ' With no row the text box keeps its designer value; with several rows only the first is
        ' used.
        If dtAnyoNacimiento.Rows.Count > 0 Then
            TxtAnyoNacimiento.Text = dtAnyoNacimiento.Rows(0).Item("Fecha")
        End If

    End Sub

    ''' <summary>
    ''' Fills the billing-entity combo with the entities linked to this patient through RlEntPac.
    ''' The SELECT and the join name EntFacturable.idEntFacturable directly, so pTablaMadre has to
    ''' be that table for the query to resolve. The ValueMember built from pTablaMadre must also
    ''' match the returned idEntFacturable column.
    ''' </summary>
    Private Sub CargarComboEntidad(ByVal pTablaMadre As String, ByVal pColumnDes As String, ByVal pNameCMB As ComboBoxEx, ByVal idPac As String)
        Try
            ' Value and display members are set before DataSource so the list binds with these
            ' column names when the data arrives.
            pNameCMB.ValueMember = "id" & pTablaMadre
            pNameCMB.DisplayMember = pColumnDes
            pNameCMB.DataSource = NGSQL.EjecutarSelect("SELECT EntFacturable.idEntFacturable,RazonSocial FROM " & pTablaMadre & ",RlEntPac WHERE EntFacturable.idEntFacturable=RlEntPac.idEntFacturable AND RlEntPac.idPaciente='" & Replace(idPac, "'", "''") & "'", NEGGeneral.General.tipoAcceso.SqlServer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every row of the given table. The table must have a column named "id" plus the table
    ''' name to serve as the value, and a pColumnDes column for the shown text. The table name is
    ''' concatenated unquoted, so callers pass a fixed literal.
    ''' </summary>
    Private Sub CargarComboEspecialidad(ByVal pTablaMadre As String, ByVal pColumnDes As String, ByVal pNameCMB As ComboBoxEx)

        Try
            pNameCMB.ValueMember = "id" & pTablaMadre
            pNameCMB.DisplayMember = pColumnDes
            pNameCMB.DataSource = NGSQL.EjecutarSelect("SELECT * FROM " & pTablaMadre, NEGGeneral.General.tipoAcceso.SqlServer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works like CargarComboEspecialidad but keeps only rows whose idPaciente matches, so the
    ''' contact combo lists this patient's entries alone; an empty result leaves the combo with no
    ''' items.
    ''' </summary>
    Private Sub CargarComboOpcion(ByVal pTablaMadre As String, ByVal pColumnDes As String, ByVal pNameCMB As ComboBoxEx, ByVal idPac As String)
        Try
            pNameCMB.ValueMember = "id" & pTablaMadre
            pNameCMB.DisplayMember = pColumnDes
            pNameCMB.DataSource = NGSQL.EjecutarSelect("SELECT * FROM " & pTablaMadre & " WHERE idPaciente='" & Replace(idPac, "'", "''") & "'", NEGGeneral.General.tipoAcceso.SqlServer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a parameterless stored procedure. Its result set must expose idPersonal as the value
    ''' column and the column named by pColumnDes as the text.
    ''' </summary>
    Private Sub CargarComboDoctor(ByVal procedimiento As String, ByVal pColumnDes As String, ByVal pNameCMB As ComboBoxEx)

        Try
            pNameCMB.ValueMember = "idPersonal"
            pNameCMB.DisplayMember = pColumnDes
            pNameCMB.DataSource = NGSQL.EjecutarSelect("EXEC " & procedimiento, NEGGeneral.General.tipoAcceso.SqlServer)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Prints the labels in three steps: it resolves the report file from configuration, validates
    ''' the start and end positions, then fetches the label data and prints it without showing the
    ''' viewer.
    ''' </summary>
    Private Sub BtnGenEti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnImprimirEtiquetas.Click
        Dim ConsultaPro, RutaInforme, NameInfrome As String
        Dim dtConsultaPro As New DataTable
        Dim Finan As New NEGFichas.Financiero
        ' This local NGSQL shadows the one used by the loaders, so every query in this handler
        ' goes through NEGGeneralAdvGrid.SQL with the Grid access type.
        Dim NGSQL As New NEGGeneralAdvGrid.SQL

        ' The report form only holds its ReportDocument and viewer. It is created before the Try
        ' so the Finally can close and dispose it.
        Dim FORM As New PREFormTablaAdvGrid.frmReport("cob")

        Dim dsParams As DataTable

        dsParams = New DataTable
        ' GENERAMOS EL INFORME DE UN NUEVO FORMULARIO CON LOS DATOS NECESARIOS.
        Try

            ' Only the configuration row of EtiquetasHisCliDep.rpt for idCfgCampoRel is wanted. If
            ' none exists the handler does nothing visible and falls through to the Finally.
            dsParams = NGSQL.EjecutarSelect("SELECT * FROM CFGINFORME WHERE NombreInterno='EtiquetasHisCliDep.rpt' AND idCfgcampo=" & idCfgCampoRel & "", NEGGeneralAdvGrid.Grid.tipoAcceso.SqlServer)
            If dsParams.Rows.Count > 0 Then
                ' Columns are read by position: index 1 holds the report file name and index 4 its
                ' folder, so reordering CFGINFORME's columns changes what is read here.
                NameInfrome = dsParams.Rows(0).Item(1)
                RutaInforme = dsParams.Rows(0).Item(4)

                ' Both positions are required. The check uses the text boxes, while the query
                ' below sends PosEti and PosFinEti, which the cell buttons set together with those
                ' boxes.
                If TxtIniEti.Text = "" Or TxtFinEti.Text = "" Then
                    MessageBox.Show("Los campos inicio y fin de la posición de las etiquetas son obligatorios.", "Impresión de etiquetas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Parameters go in a fixed order. First come the history number and the
                    ' formatted patient name. Next come the displayed text, not the value, of the
                    ' department, contact and billing combos. Then come the start and end
                    ' positions as unquoted numbers, the birth year and the doctor name. Every
                    ' text has its quotes doubled; for example start 2:1 and end 2:3 send 4 and 6.
                    ConsultaPro = "Exec PETIQUETAS_RPT '" & Replace(txtHistoria.Text, "'", "''") & "', '" & Replace(txtPaciente.Text, "'", "''") & "', '" & Replace(Me.cmbTipDepartamento.Text, "'", "''") & "', '" & Replace(Me.cmbpaccontacto_2.Text, "'", "''") & "', '" & Replace(cmbentfacturable_1.Text, "'", "''") & "',  " & PosEti & ",  " & PosFinEti & ",  '" & Replace(TxtAnyoNacimiento.Text, "'", "''") & "',  '" & Replace(Me.CmbDoctor.Text, "'", "''") & "' "
                    dtConsultaPro = NGSQL.EjecutarSelect(ConsultaPro, NEGGeneralAdvGrid.Grid.tipoAcceso.SqlServer)

                    ' GENEREMOS EL REPORTE
                    If Microsoft.VisualBasic.Left(RutaInforme, 2) = "\\" Then
                        FORM.reportDocument1.FileName = RutaInforme & NameInfrome
                    Else
                        FORM.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & RutaInforme & NameInfrome
                    End If
                    ' The stored procedure's result becomes the report's data, so its columns must
                    ' match the fields the report uses.
                    FORM.reportDocument1.SetDataSource(dtConsultaPro)
                    ' The viewer is prepared and the form gets the MDI parent, but the form is
                    ' never shown; output goes straight to the printer.
                    FORM.CrystalReportViewer1.ReportSource = FORM.reportDocument1
                    FORM.CrystalReportViewer1.Visible = True
                    FORM.MdiParent = Me.MdiParent

                    ' Prints one uncollated copy with a page range of 0 to 1.
                    FORM.reportDocument1.PrintToPrinter(1, False, 0, 1)

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs after success, validation failure, missing configuration or an error, releasing
            ' the report before the form is disposed.
            FORM.reportDocument1.Close()
            FORM.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' Closes the form from the cancel toolbar button; nothing is saved or printed.
    ''' </summary>
    Private Sub TBtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCancelar.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each cell button btnEtRC stands for row R and column C of a three-column sheet and maps to
    ''' position (R-1)*3+C, so 1:1 is 1. When RadioButton1 is checked, a click sets the start
    ''' position and clears that radio. When RBFinEti is checked, a click sets the end position and
    ''' resets later cells.
    ''' </summary>
    Private Sub btnEt11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt11.Click

        ' Start mode highlights the clicked cell and resets the cells before it to Command; cell
        ' 1:1 has none before it.
        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = "1:1"
            PosEti = 1
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.RadioButton1.Checked = False
        End If

        ' This branch is tested after the start branch, so one click sets both positions only if
        ' both radios were checked at once.
        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = "1:1"
            PosFinEti = 1
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt31.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt32.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt33.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt41.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt42.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt43.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt51.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt52.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt53.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt61.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt62.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt63.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt71.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt72.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt73.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt81.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt82.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt83.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command

        End If

        ' Checking RBFinEti afterwards makes the next cell click set the end position, so the
        ' usual sequence is a start click followed by an end click.
        Me.RBFinEti.Checked = True

    End Sub

    ''' <summary>
    ''' Cell 1:2 is position 2. The start branch resets 1:1, and the end branch resets every cell
    ''' from 1:3 onward.
    ''' </summary>
    Private Sub bnEt12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt12.Click

        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = "1:2"
            PosEti = 2
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.RadioButton1.Checked = False
        End If

        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = "1:2"
            PosFinEti = 2
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt31.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt32.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt33.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt41.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt42.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt43.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt51.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt52.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt53.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt61.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt62.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt63.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt71.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt72.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt73.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt81.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt82.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt83.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command

        End If

        Me.RBFinEti.Checked = True

    End Sub

    ''' <summary>
    ''' Cell 1:3 is position 3, the last cell of row 1. Start mode resets 1:1 and 1:2, and end mode
    ''' resets rows 2 to 8.
    ''' </summary>
    Private Sub btnEt13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt13.Click

        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = "1:3"
            PosEti = 3
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.RadioButton1.Checked = False
        End If

        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = "1:3"
            PosFinEti = 3
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt31.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt32.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt33.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt41.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt42.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt43.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt51.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt52.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt53.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt61.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt62.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt63.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt71.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt72.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt73.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt81.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt82.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt83.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command

        End If

        Me.RBFinEti.Checked = True

    End Sub

    ''' <summary>
    ''' Cell 2:1 opens row 2, so its position is (2-1)*3+1 = 4; start mode resets all three cells of
    ''' row 1.
    ''' </summary>
    Private Sub btnEt21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt21.Click

        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = "2:1"
            PosEti = 4
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.RadioButton1.Checked = False
        End If

        ' The end branch touches only the cells after this one, so earlier cells, including the
        ' start highlight, keep their style.
        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = "2:1"
            PosFinEti = 4
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt31.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt32.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt33.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt41.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt42.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt43.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt51.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt52.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt53.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt61.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt62.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt63.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt71.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt72.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt73.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt81.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt82.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt83.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command

        End If

        Me.RBFinEti.Checked = True

    End Sub

    ''' <summary>
    ''' Cell 2:2 is position (2-1)*3+2 = 5.
    ''' </summary>
    Private Sub btnEt22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt22.Click

        ' Start mode resets the four cells before it: 2:1 and the whole of row 1.
        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = "2:2"
            PosEti = 5
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.RadioButton1.Checked = False
        End If

        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = "2:2"
            PosFinEti = 5
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt31.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt32.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt33.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt41.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt42.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt43.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt51.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt52.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt53.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt61.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt62.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt63.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt71.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt72.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt73.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt81.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt82.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt83.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command

        End If

        Me.RBFinEti.Checked = True

    End Sub

    ''' <summary>
    ''' Cell 2:3 is position 6, the last cell of row 2. Start mode resets the five cells before it,
    ''' and end mode resets rows 3 to 8.
    ''' </summary>
    Private Sub btnEt23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt23.Click

        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = "2:3"
            PosEti = 6
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt22.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt21.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt13.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt12.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt11.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.RadioButton1.Checked = False
        End If

        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = "2:3"
            PosFinEti = 6
            Me.btnEt23.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            Me.btnEt31.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt32.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt33.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt41.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt42.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt43.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt51.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt52.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt53.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt61.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt62.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt63.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt71.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt72.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt73.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt81.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt82.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Me.btnEt83.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command

        End If

        ' As in the other cell handlers, the form is left in end mode after the click.
        Me.RBFinEti.Checked = True

    End Sub


End Class
