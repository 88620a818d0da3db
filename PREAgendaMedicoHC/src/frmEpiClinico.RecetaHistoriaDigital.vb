' Handles the prescription part of the clinical-episode form: it clears and loads the treatment
' fields, saves and prints a prescription, and opens the patient's earlier digital history.
' CargarDatosTratamiento copies the row picked in GVHistorico into the treatment controls and sets
' idHCEpiTratamiento and TratamientoCreado. LimpiarTxt resets those controls and the flag.
' ImprimirRecetaRPT prints a Crystal report: CFGINFORME gives the report file and PImprimirRECETA
' gives the data, keyed by either the episode id or the single treatment id. ImprimirReceta
' instead fills a Word template's bookmarks from the same controls and prints it.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class frmEpiClinico
    Inherits System.Windows.Forms.Form

#Region "RECETA"
    ''' <summary>
    ''' Only the "HCEpiTratamiento" name does anything; any other table name leaves the form
    ''' untouched.
    ''' </summary>
    Private Sub LimpiarTxt(ByVal Tabla As String)
        Select Case Tabla
            Case "HCEpiTratamiento"
                Me.txtTraPosologia.Text = ""
                Me.txtTraDuracion.Text = ""
                Me.txtTraInfoFarmaceutico.Text = ""
                Me.txtTraInfoPaciente.Text = ""
                Me.txtTraMedicamento.Text = ""
                Me.txtTraObservaciones.Text = ""
                Me.txtTraNumEnvases.Text = ""
                Me.txtTraPauta.Text = ""
                Me.txtTraUnidades.Text = ""
                ' A date picker cannot be blank, so it is reset to the current date and time
                ' instead of being cleared.
                Me.dtTraFecDispensacion.Value = Date.Now
                ' Campos vacíos: la siguiente receta es nueva.
                TratamientoCreado = False

        End Select
    End Sub
    ''' <summary>
    ''' Copies the focused history row into the treatment controls and marks the prescription as
    ''' created, the opposite of the False that LimpiarTxt sets.
    ''' </summary>
    Private Sub CargarDatosTratamiento()
        Try
            ' Grid columns are read by position (0 and 3 to 13), so reordering the grid columns
            ' changes which fields are loaded. A NULL cell loads as an empty field. With no focused
            ' row (GVHistorico_DoubleClick returns before calling this), the first line throws and
            ' the empty Catch leaves every field as it was.
            Me.idHCEpiTratamiento = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(0)).ToString
            ' The flag is set only after the id has been read, so with no focused row it keeps its
            ' previous value.
            TratamientoCreado = True
            Me.txtTraMedicamento.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(3)).ToString
            ' A prescription whose save did not complete has no dispensing date; it shows today's,
            ' as LimpiarTxt does, so loading goes on to the remaining fields.
            If Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(4)).ToString <> "" Then
                ' The text is converted to a Date using the current culture. If it cannot be
                ' parsed, the Catch ends loading and the fields below keep their old values.
                Me.dtTraFecDispensacion.Value = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(4)).ToString
            Else
                Me.dtTraFecDispensacion.Value = Date.Now
            End If
            Me.txtTraNumEnvases.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(5)).ToString
            Me.txtTraDuracion.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(6)).ToString
            Me.txtTraPosologia.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(7)).ToString
            Me.txtTraUnidades.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(8)).ToString
            Me.txtTraPauta.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(9)).ToString
            Me.txtTraInfoFarmaceutico.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(10)).ToString
            Me.txtTraInfoPaciente.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(11)).ToString
            Me.txtTraObservaciones.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(12)).ToString
            Me.txtTraOrdenDispensacion.Text = Me.GVHistorico.GetFocusedRowCellValue(Me.GVHistorico.Columns(13)).ToString

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Guarda la receta (así tiene su id) y la imprime; luego recarga el histórico.
    ''' </summary>
    Private Sub btnImprimirReceta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirReceta.Click
        ' Saves the current table before the report query reads the stored data.
        GuardarCambios(Me.TablaActual)
        ImprimirRecetaRPT()
        ' Runs last, after the report has already read the data.
        CargarHistorico()

    End Sub



    ''' <summary>
    ''' Finds the report file in CFGINFORME and runs PImprimirRECETA for the whole episode or the
    ''' selected treatment. It then previews or prints the result. Each failure path ends in a
    ''' message box: no configuration row, no data rows, or an exception while loading or printing.
    ''' </summary>
    Public Sub ImprimirRecetaRPT()

        Dim datos As New DataTable
        Dim dtInforme As New DataTable
        Dim frm As New frmReport("cob")
        Dim Query As String
        Dim NombreInforme As String
        dtInforme = New DataTable


        ' Only the first matching configuration row is used. Its column at index 4 is taken as the
        ' folder and index 1 as the report file name.
        datos = NGSql.EjecutarSelect("SELECT * FROM CFGINFORME WHERE NombreInterno='HistoriaClinicaRECETA.rpt' AND idCfgcampo=-1", NEGGeneralAdvGrid.Grid.tipoAcceso.Full)
        If datos.Rows.Count > 0 Then
            Dim Directorio As String = datos.Rows(0).Item(4)
            NombreInforme = datos.Rows(0).Item(1)

            ' 'TODAS' sends the episode id and 'SEL' sends idHCEpiTratamiento. For example,
            ' episode 57 with the box ticked runs PImprimirRECETA  57,  'TODAS'.
            If chkImprimirTodas.Checked = True Then
                Query = "PImprimirRECETA  " & Me.idHCEpisodio & ",  'TODAS' "
            Else
                Query = "PImprimirRECETA  " & Me.idHCEpiTratamiento & ",  'SEL' "
            End If

            frm.CrystalReportViewer1.Dock = DockStyle.Fill
            Try
                dtInforme = NGSql.EjecutarSelect(Query, NEGGeneralAdvGrid.Grid.tipoAcceso.Full)
                If dtInforme.Rows.Count > 0 Then
                    ' A folder starting with \\ is treated as a network share and used as is. Any
                    ' other folder is appended straight after the application directory, so it
                    ' must start with a separator; "\Informes\" gives the install folder, then
                    ' \Informes\, then the report name.
                    If Strings.Left(Directorio, 2) = "\\" Then
                        frm.reportDocument1.FileName = Directorio & NombreInforme
                    Else
                        frm.reportDocument1.FileName = My.Application.Info.DirectoryPath.ToString & Directorio & NombreInforme
                    End If
                    frm.reportDocument1.SetDataSource(dtInforme)
                    frm.CrystalReportViewer1.ReportSource = frm.reportDocument1
                    frm.CrystalReportViewer1.Visible = True
                    frm.Dock = DockStyle.Fill
                    ' Preview shows the viewer form without waiting. Otherwise the report goes
                    ' straight to the printer and the viewer form is never shown.
                    If chkVistaPrevia.Checked = True Then
                        frm.Show()
                    Else
                        frm.CrystalReportViewer1.PrintReport()
                    End If
                Else
                    MessageBox.Show("No se ha encontrado informacion de Historia Clinica para el paciente. Por favor avise a recepción", "Imprimir Historia Clinica", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex2 As Exception
                MessageBox.Show(ex2.Message, "Imprimir informe", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        Else
            MessageBox.Show("No se ha encontrado el informe", "Imprimir Historia Clinica", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Builds a Word prescription from PHCReceta.dot in RECURSOS\DOT and saves it under
    ''' RECURSOS\DOC. It then fills bookmarks x1 to x14 from the form and the database, duplicates
    ''' the first table and prints. Both paths depend on the process's current directory, not the
    ''' application folder that ImprimirRecetaRPT uses.
    ''' </summary>
    Private Sub ImprimirReceta()
        Dim NombreDocumento As String
        Dim NombrePlantilla As String
        Dim NombreHC As String
        Dim appWord As New Word.Application

        Dim docRef_DOC As New DataTable
        Dim docRef_DOT As New DataTable


        Try
            Dim PathHC As String = IO.Directory.GetCurrentDirectory() & "\RECURSOS\DOC\"
            Dim PathPlEpiClinico As String = IO.Directory.GetCurrentDirectory() & "\RECURSOS\DOT\"
            NombrePlantilla = "PHCReceta.dot"

            docRef_DOT = NGSql.EjecutarSelect("PImprimirHistoriaClinica  " & Me.idHC & ",  'Paciente' ", NEGGeneralAdvGrid.Grid.tipoAcceso.Full)

            If docRef_DOT.Rows.Count = 0 Then
                MsgBox("No se puede continuar, faltan datos de la historia clinica y del paciente. ", MsgBoxStyle.Information, "Imprimir Historia Clinica")
                Exit Sub
            Else
                ' Without an identification number the name uses the HC id. With one, the current
                ' minute and second are appended, so number 123X at 14:05:09 gives
                ' HC_NIF_123X5_9.doc.
                If docRef_DOT.Rows(0).Item("NumIdentificacion").ToString = "" Then
                    NombreHC = "HC_ID_" & Me.idHC
                Else
                    NombreHC = "HC_NIF_" & docRef_DOT.Rows(0).Item("NumIdentificacion").ToString & Date.Now.Minute.ToString & "_" & Date.Now.Second.ToString
                End If
                NombreDocumento = NombreHC & ".doc"
                NombrePlantilla = PathPlEpiClinico & NombrePlantilla

                appWord = CreateObject("Word.Application")
                ' DocumentType 0 with NewTemplate False creates an ordinary document based on the
                ' template, so the template file itself is not edited.
                appWord.Documents.Add(Template:=NombrePlantilla, NewTemplate:=False, DocumentType:=0)

                appWord.ActiveDocument.SaveAs(FileName:=PathHC & NombreDocumento _
                  , FileFormat:=Word.WdSaveFormat.wdFormatDocument, LockComments:=False, _
                   Password:="", AddToRecentFiles:=True, WritePassword:="", _
                    ReadOnlyRecommended:=False, EmbedTrueTypeFonts:=False, SaveNativePictureFormat:=False, _
                    SaveFormsData:=False, SaveAsAOCELetter:=False)

                'ESTO SE PUEDE HACER SETEANDO LA Pag. a visible=false, creando la nueva el codigo
                'abriendo la recien creada y añadiendola al documento existente(en la posicion que 
                'quieras, 2º sub con notas medicas lo puedes poner justo despues de la cabecera, despues oído en portada,...), 
                'en ese momento la pag creada x el codigo lleva el mismo formato que la que la has
                'copiado, ya que lo ha heredado y asi evitas hacer un new y hereder del estilo de la 
                'plantilla. Luego ya lo guardas en el path y con el nombre q quieras.

                appWord.Visible = True

                ' Each GoTo moves the selection to a named bookmark and TypeText writes at that
                ' point, followed by a space.
                With appWord
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x1")
                    .Selection.TypeText(Me.txtTraNumEnvases.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x2")
                    .Selection.TypeText(Me.txtTraMedicamento.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x3")
                    .Selection.TypeText(Me.txtTraDuracion.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x4")
                    .Selection.TypeText(Me.txtTraPosologia.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x5")
                    .Selection.TypeText(Me.txtTraUnidades.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x6")
                    .Selection.TypeText(Me.txtTraPauta.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x7")
                    .Selection.TypeText(Me.txtTraOrdenDispensacion.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x8")
                    .Selection.TypeText(Me.dtTraFecDispensacion.Value.ToShortDateString & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x9")
                    .Selection.TypeText(Me.txtTraInfoPaciente.Text & " ")
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x10")
                    .Selection.TypeText(Me.txtTraInfoFarmaceutico.Text & " ")


                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x11")
                    Dim DatosPaciente As String = ""
                    ' The patient block is column 0, then the birth date from column 3 on its own
                    ' line, then column 2 on a third line.
                    DatosPaciente = docRef_DOT.Rows(0).Item(0).ToString & vbNewLine & "F. Nacimiento:   " & docRef_DOT.Rows(0).Item(3).ToString & vbNewLine & " " & docRef_DOT.Rows(0).Item(2).ToString()
                    .Selection.TypeText(DatosPaciente & " ")


                    'Datos medico
                    '--------------------------------------------------------------
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x12")
                    Dim docRef_DOT_Medico As New DataTable
                    docRef_DOT_Medico = NGSql.EjecutarSelect("PImprimirHistoriaClinica  " & Me.idPersonal & ",  'HCDoctor' ", NEGGeneralAdvGrid.Grid.tipoAcceso.Full)
                    ' With no doctor row the routine exits after the patient data has been typed.
                    ' The Word document stays open and visible but is not printed.
                    If docRef_DOT_Medico.Rows.Count = 0 Then
                        MsgBox("No se puede continuar, faltan datos del medico : Nombre Completo, Nº Colegiado, Especialidad ", MsgBoxStyle.Information, "Imprimir Historia Clinica")
                        Exit Sub
                    Else
                        Dim DatosCentro_medic As String = ""

                        DatosCentro_medic = docRef_DOT_Medico.Rows(0).Item(0).ToString & vbNewLine & docRef_DOT_Medico.Rows(0).Item(1).ToString & vbNewLine & docRef_DOT_Medico.Rows(0).Item(2).ToString() & " "
                        .Selection.TypeText(DatosCentro_medic & " ")
                    End If
                    '---------------------------------------------------------------
                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x13")
                    .Selection.TypeText(Date.Now.ToShortDateString() & " ")
                    ' The first table in the document is copied and pasted below itself, so the
                    ' filled prescription appears twice. This uses the system clipboard and
                    ' replaces what was on it. x14 is filled afterwards.
                    .Selection.Tables(1).Select()
                    .Selection.Copy()

                    .Selection.MoveDown()
                    .Selection.TypeParagraph()
                    .Selection.Paste()

                    .Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, , , "x14")
                    .Selection.TypeText("FARMACEUTICO ")

                    ' PrintOut(True) prints in the background. Word stays open because the
                    ' reference is only cleared and Quit is never called.
                    .Application.PrintOut(True)


                End With
                appWord = Nothing
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "ImprimirHisCli", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Ends every running process named WINWORD, including Word windows the user opened separately,
    ''' not only those started by ImprimirReceta.
    ''' </summary>
    Private Sub matarProcesos()
        Dim MiProcess As Process()
        Dim MiProc As Process
        MiProcess = Process.GetProcessesByName("WINWORD")

        For Each MiProc In MiProcess
            ' Finaliza cada proceso
            MiProc.Kill()
        Next

    End Sub

    Private Sub btnAntecedentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAntecedentes.Click
        ' Opens as a modal window owned by this form, so the episode form is blocked until it
        ' closes; btnAlergias does the same.
        Dim frm As New frmAntecedentes(idHC)
        frm.ShowDialog(Me)
    End Sub

    Private Sub btnAlergias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlergias.Click
        Dim frm As New frmAlergias(idHC)
        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Prints without saving first, unlike btnImprimirReceta, so the report shows only what is
    ''' already stored.
    ''' </summary>
    Private Sub btnImpReceta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpReceta.Click
        ImprimirRecetaRPT()

    End Sub

#End Region

#Region "HISTORIA DIGITAL"

    ''' <summary>
    ''' Uses the first earlier digital history row for this HC. Index 2 is joined directly to index
    ''' 3 to form a path, and the shell opens it with its associated program. The caption shows
    ''' whether such a record exists, and any error, such as a missing file, is silently ignored.
    ''' </summary>
    Private Sub btnHistoriaDigital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoriaDigital.Click
        Try

            Dim dtInforme As New DataTable
            dtInforme = CargarHistoriaDigital()
            If dtInforme.Rows.Count > 0 Then
                btnHistoriaDigital.Text = "Ver Hist. Digital Ant."
                Dim Directorio As String = dtInforme.Rows(0).Item(2).ToString
                Dim Informe As String = dtInforme.Rows(0).Item(3).ToString

                System.Diagnostics.Process.Start(Directorio & Informe)

            Else
                btnHistoriaDigital.Text = "No existe Hist. Digital Ant."
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns every HCHisAnterior row for the current idHC; the caller reads only the first.
    ''' </summary>
    Private Function CargarHistoriaDigital() As DataTable
        Dim dt As New DataTable
        dt = NGSql.EjecutarSelect("SELECT * FROM HCHisAnterior WHERE idHC= " & Me.idHC, NEGGeneralAdvGrid.Grid.tipoAcceso.Full)
        Return dt
    End Function

#End Region

End Class
