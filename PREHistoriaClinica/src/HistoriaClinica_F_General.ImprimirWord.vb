' Fills a Word template with a patient's clinical history and saves it as a .doc file.
' ImprimirHisCli reads the output folder and template name for the document type from CfgDoc,
' opens the template in a visible Word instance and types header data at bookmarks. It then calls
' the helpers in a fixed order: personal history, gynaecological history (HCG and HCO only), and
' episodes. InsertarEpisodios gets the tests and treatments text for each episode from
' InsertarDatosPruebas and InsertarTratamiento. Every query is keyed on Val(Me.Text_0.Text), and
' each helper catches and shows its own errors, so a failing section does not stop the rest.
Imports System.IO
Imports NEGFichas
Partial Public Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

#Region "Cosas de Word"

    Private Sub ImprimirHisCli(ByVal TipoDoc As String)
        Dim oWord As Word.Application
        Dim tablaTempCabecera As DataTable
        Dim tablaDatosPac As DataTable
        Dim IdHistoriaClinica As String
        Dim NombrePac As String
        Dim strPathDot As String
        Dim strPath As String
        Dim consulta As String
        'inicializaciones
        oWord = New Word.ApplicationClass
        tablaTempCabecera = New DataTable
        tablaDatosPac = New DataTable
        Try
            ' Single quotes in TipoDoc are doubled so the value stays inside the SQL literal. Only
            ' the first matching CfgDoc row is used: Ruta is the output folder and Plantilla is
            ' the template file name.
            tablaTempCabecera = NegFicha.EjecutarSelect("SELECT * FROM CfgDoc WHERE Tipo='" & Replace(TipoDoc, "'", "''") & "'")
            If tablaTempCabecera.Rows.Count > 0 Then
                strPath = tablaTempCabecera.Rows(0).Item("Ruta").ToString
                strPathDot = tablaTempCabecera.Rows(0).Item("Plantilla").ToString
            Else
                ' With no configuration row, the method shows a message and returns before any
                ' template is opened or file written.
                MessageBox.Show("El documento no esta configurado correctamente.", "Historia Clinica - ConfigDoc", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Val turns a non-numeric Text_0 into 0. If the query then returns no rows, Rows(0)
            ' below throws and the Catch at the end of the method reports it, so nothing is saved.
            consulta = "" &
            "SELECT " & _
            "     	HistoriaClinica.idHistoriaClinica, " & _
            " 	ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Nombre FROM    Paciente INNER JOIN " & _
            "        HistoriaClinica ON Paciente.idPaciente = HistoriaClinica.idPaciente  " & _
            " WHERE Paciente.IDPACIENTE=" & Val(Me.Text_0.Text) & " "
            tablaDatosPac = NegFicha.EjecutarSelect(consulta)
            'pongo el nombre del archivo a grabar no debo mover la linea
            IdHistoriaClinica = tablaDatosPac.Rows(0).Item("idHistoriaClinica").ToString
            ' With idHistoriaClinica 57 the file is HC_57_Pac.doc. It is appended directly to
            ' Ruta, so Ruta must already end with a path separator.
            NombrePac = "HC_" & IdHistoriaClinica & "_Pac.doc"
            'path predeterminada del plantilla
            strPathDot = Directory.GetCurrentDirectory & "\RECURSOS\DOT\" & strPathDot
            oWord = CreateObject("Word.Application")


            ' Creates a new document based on the template rather than opening the .dot itself, so
            ' the template file is not modified.
            oWord.Documents.Add(strPathDot, False, 0)

            ' Word is shown before filling, so the user watches the bookmarks being written, and
            ' the document stays open after saving.
            oWord.Visible = True

            With oWord
                ' Column 0 (idHistoriaClinica) goes to bookmark x1 and column 1 (the concatenated
                ' name) to x2. Every value typed in this file gets a trailing space.
                .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x1")
                .Selection.TypeText(tablaDatosPac.Rows(0).Item(0).ToString & " ")
                .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x2")
                .Selection.TypeText(tablaDatosPac.Rows(0).Item(1).ToString & " ")
            End With 'oword


            ' The order matters only for the shared Selection; each helper moves to its own
            ' bookmarks first. The helpers catch their own exceptions, so the document is still
            ' saved if one section fails.
            InsertarAntecedentesPersonales(oWord)
            If TipoDoc = "HCG" Or TipoDoc = "HCO" Then
                InsertarAntecedentesGinecologicos(oWord)
            End If
            InsertarEpisodios(oWord, TipoDoc)
            ' Saves in Word 97–2003 .doc format with no password and adds the file to Word's
            ' recent list. The document is not closed.
            oWord.ActiveDocument.SaveAs(strPath & NombrePac, Word.WdSaveFormat.wdFormatDocument, False, "", True, "", False, False, False, False, False)


            ' Only the reference is released; the Word instance keeps running with the saved
            ' document open.
            oWord = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ImprimirHisCli", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the medical and surgical history into bookmarks x3 and x4, using only the first row
    ''' found for the current history id.
    ''' </summary>
    Private Sub InsertarAntecedentesPersonales(ByVal oW As Word.Application)
        Dim tablaTempAntPer As DataTable
        Try
            'inicializaciones
            tablaTempAntPer = New DataTable
            tablaTempAntPer = NegFicha.EjecutarSelect("SELECT     Medicos, Quirurjicos FROM         HisAntecedentesPersonal WHERE        (idHistoriaClinica = " & Val(Me.Text_0.Text) & ") ")
            With oW
                ' With no personal history row, a single space is typed at each bookmark, so the
                ' template shows a blank rather than stale placeholder text.
                If tablaTempAntPer.Rows.Count <= 0 Then
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x3")
                    .Selection.TypeText(" ")
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x4")
                    .Selection.TypeText(" ")
                Else
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x3")
                    .Selection.TypeText(tablaTempAntPer.Rows(0).Item(0).ToString & " ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x4")
                    .Selection.TypeText(tablaTempAntPer.Rows(0).Item(1).ToString & " ")
                End If
            End With 'office
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAntecedentesPersonales", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the gynaecological history into bookmarks x5–x9, using the five selected columns in
    ''' order (Antecedentes, Personales, GAV, FUR, TM) from the first row.
    ''' </summary>
    Private Sub InsertarAntecedentesGinecologicos(ByVal oW As Word.Application)
        Dim tablaTempAntGin As DataTable
        Try
            'inicializaciones
            tablaTempAntGin = New DataTable
            tablaTempAntGin = NegFicha.EjecutarSelect("SELECT     Antecedentes, Personales,GAV,FUR,TM FROM         HisAntecedentesGinecologicos WHERE        (idHistoriaClinica = " & Val(Me.Text_0.Text) & ") ")
            With oW
                ' An empty result blanks all five bookmarks with a space, as the personal history
                ' does.
                If tablaTempAntGin.Rows.Count <= 0 Then
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x5")
                    .Selection.TypeText(" ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x6")
                    .Selection.TypeText(" ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x7")
                    .Selection.TypeText(" ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x8")
                    .Selection.TypeText(" ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x9")
                    .Selection.TypeText(" ")
                Else
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x5")
                    .Selection.TypeText(tablaTempAntGin.Rows(0).Item(0).ToString & " ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x6")
                    .Selection.TypeText(tablaTempAntGin.Rows(0).Item(1).ToString & " ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x7")
                    .Selection.TypeText(tablaTempAntGin.Rows(0).Item(2).ToString & " ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x8")
                    .Selection.TypeText(tablaTempAntGin.Rows(0).Item(3).ToString & " ")

                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="x9")
                    .Selection.TypeText(tablaTempAntGin.Rows(0).Item(4).ToString & " ")
                End If
            End With 'office
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAntecedentesGinecologicos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Duplicates the template's episode table once per extra episode, then fills each copy. The
    ''' first copy is filled through named bookmarks and later copies by moving the cursor relative
    ''' to the current cell.
    ''' </summary>
    Private Sub InsertarEpisodios(ByVal oW As Word.Application, ByVal TipoDoc As String)
        Dim tablaTempEpi As DataTable
        Dim consultaEpi As String
        Dim t As Integer
        Dim strCronico As String
        Dim tiempo As Integer
        Try
            'inicializaciones
            tablaTempEpi = New DataTable
            consultaEpi = ""
            ' When SoloUnEpisodio is set, the query is narrowed to the single episode idTablaRel;
            ' otherwise every episode of the history is printed.
            If SoloUnEpisodio = True Then
                consultaEpi = "AND idHisEpisodioClinico=" & idTablaRel
            Else
                consultaEpi = ""
            End If


            tablaTempEpi = NegFicha.EjecutarSelect("SELECT     idHisEpisodioClinico, ISNULL(FecInicio,'') AS FecInicio, ISNULL(FecFin,'') as FecFin, Cronico, Observaciones FROM         HisEpisodioClinico WHERE        (idHistoriaClinica = " & Val(Me.Text_0.Text) & ") " & consultaEpi)
            With oW
                ' -1 is WdGoToItem.wdGoToBookmark, so this is the same bookmark jump used
                ' elsewhere. Bookmark e1 must lie inside the episode table so Tables.Item(1) picks
                ' that table.
                .Selection.GoTo(What:=-1, Name:="e1")
                .Selection.Tables.Item(1).Select()
                .Selection.Copy()

                ' Moving down collapses the selection below the copied table, so pastes are added
                ' after it instead of replacing it.
                .Selection.MoveDown() 'seleccione la primera tabla
                ' Pastes Count−1 copies: 3 episodes give 3 tables in total. With 0 episodes
                ' nothing is pasted, and the fill loop below does not run, leaving the template
                ' table unfilled.
                For tiempo = 1 To tablaTempEpi.Rows.Count - 1
                    .Selection.Paste()
                Next

                .Selection.GoTo(What:=-1, Name:="e1")
                For t = 0 To tablaTempEpi.Rows.Count - 1
                    ' Cronico is a bit column (it reads as True/False); a chronic episode prints
                    ' "Cronico desde", the others fall through to the date checks.
                    If CBool(tablaTempEpi.Rows(t).Item("Cronico")) Then
                        ' A chronic episode with FecInicio of 5 March 2021 prints "Cronico desde
                        ' 05/3/2021". The format pads the day but not the month.
                        strCronico = "Cronico desde " & Format(tablaTempEpi.Rows(t).Item("FecInicio"), "dd/M/yyyy")
                    ElseIf Format(tablaTempEpi.Rows(t).Item("FecFin"), "dd/M/yyyy") = "01/1/1900" Then
                        ' An end date that formats as 01/1/1900 is treated as no end date, so only
                        ' the start date is printed.
                        strCronico = "" & Format(tablaTempEpi.Rows(t).Item("FecInicio"), "dd/M/yyyy")
                    Else
                        strCronico = "Desde " & Format(tablaTempEpi.Rows(t).Item("FecInicio"), "dd/M/yyyy") & " hasta " & Format(tablaTempEpi.Rows(t).Item("FecFin"), "dd/M/yyyy")
                    End If
                    ' The first episode uses bookmarks e1, e2, e4, e5 and the per-type bookmark
                    ' (t1 for HCG, v1 for HCO, e6 for HCORL).
                    If t = 0 Then
                        .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="e1")
                        .Selection.TypeText(strCronico & " ")
                        .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="e2")
                        .Selection.TypeText(tablaTempEpi.Rows(t).Item("Observaciones").ToString & " ")
                        .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="e4")
                        .Selection.TypeText(InsertarDatosPruebas(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="e5")
                        .Selection.TypeText(InsertarTratamiento(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        If TipoDoc = "HCG" Then
                            .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="t1")
                            .Selection.TypeText(InsertarExploracionGinecologica(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        End If
                        If TipoDoc = "HCO" Then
                            .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v1")
                            .Selection.TypeText(InsertarExploracionObstetrica(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        End If
                        If TipoDoc = "HCORL" Then
                            .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="e6")
                            .Selection.TypeText(InsertarDatosExploracionORL(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        End If
                    Else
                        ' Later episodes rely on the cursor left by the two MoveDown calls at the
                        ' end of the previous pass. The MoveDown counts here must match the
                        ' template table's row layout: one row to the observations, three to the
                        ' tests and two to the treatment.
                        .Selection.TypeText(strCronico & " ")
                        .Selection.MoveDown()
                        .Selection.TypeText(tablaTempEpi.Rows(t).Item("Observaciones").ToString & " ")
                        .Selection.MoveDown()
                        .Selection.MoveDown()
                        .Selection.MoveDown()
                        .Selection.TypeText(InsertarDatosPruebas(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        .Selection.MoveDown()
                        .Selection.MoveDown()
                        .Selection.TypeText(InsertarTratamiento(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")

                        ' In pasted copies, only the HCORL exploration is written, two rows below
                        ' the treatment.
                        If TipoDoc = "HCORL" Then
                            .Selection.MoveDown()
                            .Selection.MoveDown()
                            .Selection.TypeText(InsertarDatosExploracionORL(oW, tablaTempEpi.Rows(t).Item("idHisEpisodioClinico").ToString) & " ")
                        End If

                    End If
                    ' These two moves carry the cursor from the last filled cell into the first
                    ' cell of the next pasted table.
                    .Selection.MoveDown()
                    .Selection.MoveDown()
                Next

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarEpisodios", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Datos Pruebas Tratamientos"

    ''' <summary>
    ''' Builds one text block per requested test for the episode: the test type, specialty and date,
    ''' then the observations, then the result, each on its own line. The LEFT OUTER JOINs keep
    ''' tests with no type or specialty; those show as empty text.
    ''' </summary>
    Private Function InsertarDatosPruebas(ByVal oW As Word.Application, ByVal idEpisodio As Integer) As String
        Dim tablaTemp As DataTable
        Dim t As Integer
        Dim Texto As String
        Try
            'inicializaciones
            tablaTemp = New DataTable
            Texto = ""
            tablaTemp = NegFicha.EjecutarSelect("SELECT " & _
            "     	desTipHisPrueba, " & _
            " 	DesTipEspMed, " & _
            " 	ISNULL(Fecha,'') AS Fecha, " & _
            " 	Observaciones,  " & _
            "   Resultado FROM    HisPruebasSolicitadas LEFT OUTER JOIN " & _
            "	TipEspMed ON HisPruebasSolicitadas.idTipEspMed = TipEspMed.idTipEspMed LEFT OUTER JOIN " & _
            "	TipHisPrueba ON HisPruebasSolicitadas.idTipHisPrueba = TipHisPrueba.idTipHisPrueba WHERE  " & _
            " (HisPruebasSolicitadas.idHistoriaClinica =" & Val(Me.Text_0.Text) & ")  AND " & _
            "	(HisPruebasSolicitadas.idHisEpisodioClinico = " & idEpisodio & ") ")
            ' Example entry: "Analítica Esp. Méd. : Cardiología Fecha : 12/4/2022", CRLF, "
            ' observations", CRLF, " · Resultado : normal ", CRLF. With no rows the result is an
            ' empty string.
            For t = 0 To tablaTemp.Rows.Count - 1

                Texto = Texto & tablaTemp.Rows(t).Item("desTipHisPrueba").ToString & " Esp. Méd. : " & tablaTemp.Rows(t).Item("DesTipEspMed").ToString & " Fecha : " & Format(tablaTemp.Rows(t).Item("Fecha"), "dd/M/yyyy") & _
                Chr(13) & Chr(10) & " " & tablaTemp.Rows(t).Item("Observaciones").ToString & Chr(13) & Chr(10) & " · Resultado : " & tablaTemp.Rows(t).Item("Resultado").ToString & " " & Chr(13) & Chr(10)
            Next
            Return Texto
        Catch ex As Exception
            ' After the message, the function ends without a Return, so it yields Nothing and the
            ' caller types just the trailing space.
            MessageBox.Show(ex.Message, "InsertarEpisodios", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Function

    ''' <summary>
    ''' Builds one text block per drug for the episode: the drug name, one line each for the
    ''' breakfast, lunch, snack, dinner and bedtime doses, the start date, and an optional end-date
    ''' line.
    ''' </summary>
    Private Function InsertarTratamiento(ByVal oW As Word.Application, ByVal idEpisodio As Integer) As String
        Dim tablaTemp As DataTable
        Dim CadCrecido As String
        Dim t As Integer
        Dim Texto As String
        Try
            'inicializaciones
            tablaTemp = New DataTable
            Texto = ""
            tablaTemp = NegFicha.EjecutarSelect("SELECT " & _
            "     	NombreMedicamento, " & _
            " 	CantDesayuno, " & _
            " 	CantComida, " & _
            " 	CantMerien, " & _
            " 	CantCena, " & _
            " 	CantNoch, " & _
            " 	TotalDia, " & _
            " 	ISNULL(FecInicio,'') AS FecInicio , " & _
            " 	ISNULL(FecFin,'') AS FecFin , " & _
            " 	Cronico FROM    HisTratamientoFarmacologico WHERE  " & _
            " (HisTratamientoFarmacologico.idHistoriaClinica = " & Val(Me.Text_0.Text) & ")  AND " & _
            "	(HisTratamientoFarmacologico.idHisEpisodioClinico = " & idEpisodio & ") ")
            For t = 0 To tablaTemp.Rows.Count - 1
                ' An end date that formats as 01/1/1900 counts as open-ended, so the "Hasta" part
                ' is left empty but its line break is still written.
                If Format(tablaTemp.Rows(t).Item("FecFin"), "dd/M/yyyy") = "01/1/1900" Then
                    CadCrecido = ""
                Else
                    CadCrecido = " Hasta: " & Format(tablaTemp.Rows(t).Item("FecFin"), "dd/M/yyyy")
                End If
                ' The leading spaces and "·" markers indent the dose lines under the drug name in
                ' the Word cell.
                Texto = Texto & tablaTemp.Rows(t).Item("NombreMedicamento").ToString & _
                Chr(13) & Chr(10) & "  · Desayuno: " & tablaTemp.Rows(t).Item("CantDesayuno").ToString & _
                Chr(13) & Chr(10) & "  · Comida:" & tablaTemp.Rows(t).Item("CantComida").ToString & _
                Chr(13) & Chr(10) & "  · Merienda:" & tablaTemp.Rows(t).Item("CantMerien").ToString & _
                Chr(13) & Chr(10) & "  · Cena:" & tablaTemp.Rows(t).Item("CantCena").ToString & _
                Chr(13) & Chr(10) & "  · Al Costarse:" & tablaTemp.Rows(t).Item("CantNoch").ToString & _
                Chr(13) & Chr(10) & " Desde: " & Format(tablaTemp.Rows(t).Item("FecInicio"), "dd/M/yyyy") & _
                Chr(13) & Chr(10) & " " & CadCrecido & Chr(13) & Chr(10)
            Next
            Return Texto
        Catch ex As Exception
            ' As in InsertarDatosPruebas, an error shows a message and the function returns
            ' Nothing.
            MessageBox.Show(ex.Message, "InsertarEpisodios", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Function

#End Region

#End Region


End Class
