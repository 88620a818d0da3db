' Fills Word documents with a patient's clinical exploration data, and handles the print menu, the
' consent button and the episode search buttons of the clinical history form. The exploration
' routines read the history id from Text_0 and query their table through NegFicha.EjecutarSelect.
' The ORL routine returns the text it builds, while the gynecological and obstetric routines move
' the Word selection to named bookmarks and type values there. The print menu sets the shared
' SoloUnEpisodio flag and passes a report code to ImprimirHisCli. Most methods catch exceptions
' and show the message in a box instead of rethrowing.
Imports NEGGeneral
Imports NEGHistoriaClinica
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' The explicit values fix the integer each state maps to, so values stored or compared as
    ''' integers keep their meaning even if the members are reordered.
    ''' </summary>
    Public Enum EstadoAnalitica
        Nuevo = 0
        Modificar = 1
        Cancelar = 2
        Guardar = 3
        Aceptar = 4
        Normal = 5
    End Enum
    ''' <summary>
    ''' Explicit values 0 to 2 pin each nutritional assessment kind to a fixed integer.
    ''' </summary>
    Public Enum ValoracioNutricional
        Cribaje = 0
        Evaluacion = 1
        Alimentacion = 2
    End Enum
#Region "Rellenar Datos Hisotiral Clinico-partes de las fichas"
    ''' <summary>
    ''' Builds plain text for the ORL exploration of one episode of the current history. The Word
    ''' application argument is not used here; the caller decides where the returned string goes.
    ''' </summary>
    Private Function InsertarDatosExploracionORL(ByVal oW As Word.Application, ByVal idEpisodio As Integer) As String
        Try
            Dim datos As New DataTable
            Dim textoart As String = ""
            Dim idHistoria As Long
            ' If Text_0 does not hold a number, TryParse leaves idHistoria at 0 and the query
            ' filters on history 0.
            Long.TryParse(Text_0.Text, idHistoria)
            ' The ids are joined into the SQL text as numbers, and the filter uses both history
            ' and episode, so only rows for that exact episode come back.
            datos = NegFicha.EjecutarSelect("SELECT      	Oido,  	Nariz,  	FaringoLaringe,  	CavidadOral,  	Cuello " & _
                                " FROM    HisExploracionClinicaOrl " & _
                                "WHERE   (HisExploracionClinicaOrl.idHistoriaClinica =" & idHistoria & ")  AND " & _
                                "	(HisExploracionClinicaOrl.idHisEpisodioClinico = " & idEpisodio & ") ", Global.NEGGeneral.General.tipoAcceso.ModoConsulta)

            Dim i As Integer = 0
            For i = 0 To datos.Rows.Count - 1
                ' Each row adds five labelled lines, each field followed by a line break and a
                ' leading space on the next label. For example, Oido "normal" and Nariz "libre"
                ' start as "Oido: normal", a line break, then " Nariz: libre". With no rows the
                ' result stays empty.
                textoart = textoart & "Oido: " & datos.Rows(i)("Oido").ToString & vbCrLf & " Nariz: " & datos.Rows(i)("Nariz").ToString & vbCrLf & " Faringo - Laringe: " & datos.Rows(i)("FaringoLaringe").ToString & vbCrLf & " Cavidad Oral: " & datos.Rows(i)("CavidadOral").ToString & vbCrLf & " Cuello: " & datos.Rows(i)("Cuello").ToString & vbCrLf & " "
            Next
            Return textoart
        Catch ex As Exception
            ' After an exception the function ends without a Return, so the caller receives
            ' Nothing, the default for String, rather than partial text.
            MessageBox.Show(ex.Message, "InsertarEpisodios", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Writes the gynecological exploration and ultrasound text of the current history at the
    ''' bookmarks t1 and t2 of the document open in the given Word instance. The query filters only
    ''' on the history, not on the episode.
    ''' </summary>
    Private Function InsertarExploracionGinecologica(ByVal oW As Word.Application, ByVal idEpisodio As Integer) As String
        Try
            Dim datos1 As New DataTable
            Dim idHistoria As Long
            Long.TryParse(Text_0.Text, idHistoria)
            datos1 = NegFicha.EjecutarSelect("SELECT     exploracion, ecografia " & _
                                                "FROM         HisExploracionGinecologica " & _
                                                "WHERE        (idHistoriaClinica = " & idHistoria & ") ", Global.NEGGeneral.General.tipoAcceso.ModoConsulta)
            With oW
                ' With no row, a single space is typed at each bookmark, so the template is still
                ' filled in the same order as when data exists.
                If (datos1.Rows.Count <= 0) Then
                    'Exploracion
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="t1")
                    .Selection.TypeText(" ")
                    'Ecografia
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="t2")
                    .Selection.TypeText(" ")

                Else
                    'Exploracion
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="t1")
                    ' Only the first row is used, by column position: 0 is exploracion and 1 is
                    ' ecografia, in the order of the SELECT list.
                    .Selection.TypeText(datos1.Rows(0)(0).ToString & " ")
                    'Ecografia
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="t2")
                    .Selection.TypeText(datos1.Rows(0)(1).ToString & " ")
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAntecedentesPersonales", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Writes weight, height, FUR and ultrasound of the current history at bookmarks v1 to v4,
    ''' following the same GoTo then TypeText pattern as the gynecological routine.
    ''' </summary>
    Private Function InsertarExploracionObstetrica(ByVal oW As Word.Application, ByVal idEpisodio As Integer) As String
        Try
            Dim datos1 As New DataTable
            Dim texto As String
            Dim idHistoria As Long
            Long.TryParse(Text_0.Text, idHistoria)
            datos1 = NegFicha.EjecutarSelect("SELECT     Peso, Talla, FUR, Ecografia " & _
                                                "FROM         HisExploracionObstetrica " & _
                                                "WHERE        (idHistoriaClinica = " & idHistoria & ") ", Global.NEGGeneral.General.tipoAcceso.ModoConsulta)
            With oW
                If (datos1.Rows.Count <= 0) Then
                    'Peso
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v1")
                    .Selection.TypeText(" ")
                    'Talla
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v2")
                    .Selection.TypeText(" ")
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v3")
                    .Selection.TypeText(" ")
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v4")
                    .Selection.TypeText(" ")
                Else
                    'Peso
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v1")
                    .Selection.TypeText(datos1.Rows(0)(0).ToString & " ")
                    'Talla
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v2")
                    .Selection.TypeText(datos1.Rows(0)(1).ToString & " ")
                    ' Format writes the FUR column with a two-digit day, the month without a
                    ' leading zero and a four-digit year, separated by slashes. The empty string
                    ' in front makes texto a string.
                    texto = "" & Format(datos1.Rows(0)(2), "dd/M/yyyy")
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v3")
                    .Selection.TypeText(texto & " ")
                    .Selection.GoTo(What:=Word.WdGoToItem.wdGoToBookmark, Name:="v4")
                    ' Column positions 0 to 3 follow the SELECT list: Peso, Talla, FUR, Ecografia.
                    .Selection.TypeText(datos1.Rows(0)(3).ToString & " ")
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "InsertarAntecedentesPersonales", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Gets every running process named WINWORD and kills each one, including Word instances that
    ''' this form did not start. There is no Try, so an exception from Kill reaches the caller.
    ''' </summary>
    Private Sub matarProcesos()
        Dim procs() As Process = Process.GetProcessesByName("WINWORD")
        'Matamos los procesos de Word
        For Each Proceso As Process In procs
            Proceso.Kill()
        Next
    End Sub
    ''' <summary>
    ''' Reads the configured protocol route and opens it in Windows Explorer with focus. Nothing
    ''' happens when CfgProtocolo has no rows, and only the first row is used.
    ''' </summary>
    Private Sub TBtnConsentimientos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnConsentimientos.Click
        Try
            Dim datos As DataTable = NegFicha.EjecutarSelect("SELECT Ruta FROM CfgProtocolo", 0)
            If datos.Rows.Count > 0 Then
                Shell("explorer.exe " & datos.Rows(0).Item(0).ToString, AppWinStyle.NormalFocus)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnConsentimientos_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub CmTBtnImprimirHistoria_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmTBtnImprimirHistoria.ItemClicked
        ' The flag is reset on every click, so an earlier single-episode print does not carry over
        ' into a full-history print.
        SoloUnEpisodio = False
        ' The clicked item's name is upper-cased first, so the match does not depend on the case
        ' of the designer names. Each report has a full-history item and an "EPISEL"
        ' single-episode item that share the same code.
        Select Case e.ClickedItem.Name.ToUpper
            Case "GINECOLOGICATSTRIPMITEM"
                ImprimirHisCli("HCG")
            Case "EPISELGINECOLOGICA"
                ' Single-episode printing is allowed only while the related table in use is the
                ' clinical episode. Otherwise the user is asked to choose one, and nothing is
                ' printed.
                If tablaRel = "hisepisodioclinico" Then
                    SoloUnEpisodio = True
                    ImprimirHisCli("HCG")
                Else
                    MessageBox.Show("Por favor seleccione la opcion Episodio Clinico y seleccione uno para poder imprimir", "Imprimir Episodio Clinico", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case "OBSTETRICATSTRIPMITEM"
                ImprimirHisCli("HCO")
            Case "EPISELOBSTETRICA"
                If tablaRel = "hisepisodioclinico" Then
                    SoloUnEpisodio = True
                    ImprimirHisCli("HCO")
                Else
                    MessageBox.Show("Por favor seleccione la opcion Episodio Clinico y seleccione uno para poder imprimir", "Imprimir Episodio Clinico", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case "GENERALTSTRIPMITEM"
                ImprimirHisCli("HC")
            Case "EPISELGENERAL"
                If tablaRel = "hisepisodioclinico" Then
                    SoloUnEpisodio = True
                    ImprimirHisCli("HC")
                Else
                    MessageBox.Show("Por favor seleccione la opcion Episodio Clinico y seleccione uno para poder imprimir", "Imprimir Episodio Clinico", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case "EXPLORACIONORLTSTRIPMITEM"
                ImprimirHisCli("HCORL")
            Case "EPISELORL"
                If tablaRel = "hisepisodioclinico" Then
                    SoloUnEpisodio = True
                    ImprimirHisCli("HCORL")
                Else
                    MessageBox.Show("Por favor seleccione la opcion Episodio Clinico y seleccione uno para poder imprimir", "Imprimir Episodio Clinico", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Opens the episode search for the requested-tests tab and copies the chosen episode into the
    ''' two linked fields.
    ''' </summary>
    Private Sub BtnBuscarEpisodioClinico_prueba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEpisodioClinico_prueba.Click
        Try

            ' Both fields are bound to the episode entity, with search positions 1 and 4, before
            ' the dialog opens.
            txthispruebassolicitadas_7.CbBuscarEntidad = "hisepisodioclinico"
            txthispruebassolicitadas_8.CbBuscarEntidad = "hisepisodioclinico"
            txthispruebassolicitadas_7.CbBuscarPosicion = 1
            txthispruebassolicitadas_8.CbBuscarPosicion = 4

            Dim strNomBoton As String = DirectCast(sender, KryptonButton).Tag.ToString
            Dim strFiltros As String = "Episodio Clínico"
            ' The search command is "PBuscar_" plus the tag of the pharmacological-treatment
            ' search button, a space, idTabla and ", 0". The same expression is used by every
            ' episode search handler in this class.
            Dim strPrincipal As String = "PBuscar_" & BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag.ToString & " " & idTabla & ", 0"


            Dim buscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Presentar, strPrincipal, strFiltros, tabla.ToString)
            buscar.ShowDialog(Me)
            ' FilaADevolver is Nothing when the dialog closes without a choice, and then both
            ' fields keep their previous text. Otherwise items 0 and 3 of the returned row fill
            ' them.
            If Not IsNothing(buscar.FilaADevolver) Then
                txthispruebassolicitadas_7.Text = buscar.FilaADevolver.Item(0).ToString
                txthispruebassolicitadas_8.Text = buscar.FilaADevolver.Item(3).ToString

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEpisodioClinico_tratamientofarmacologico_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the name of one active billing entity linked to the patient whose id is in Text_0, or
    ''' "Sin Entidad Activa" when there is none. There is no Try, so query errors reach the caller.
    ''' </summary>
    Private Sub cargarDatosEntidad()
        Dim datos As New DataTable
        Dim idPaciente As Long
        Long.TryParse(Text_0.Text, idPaciente)
        datos = NegFicha.EjecutarSelect("SELECT   TOP 1 EntFacturable.RazonSocial " & _
                                        "FROM     RlEntPac INNER JOIN " & _
                                        "         EntFacturable ON RlEntPac.idEntFacturable = EntFacturable.idEntFacturable " & _
                                        "WHERE   (RlEntPac.idPaciente = " & idPaciente & ")  AND " & _
                                        "	(RlEntPac.Activo = 1) ", Global.NEGGeneral.General.tipoAcceso.ModoConsulta)
        If datos.Rows.Count > 0 Then
            txtEntidad.Text = datos.Rows(0)(0).ToString
        Else
            txtEntidad.Text = "Sin Entidad Activa"
        End If
    End Sub
    ''' <summary>
    ''' Same search flow as the requested-tests handler, but it fills the ORL exploration episode
    ''' fields.
    ''' </summary>
    Private Sub BtnBuscarEpisodioClinico_exploracionORL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEpisodioClinico_exploracionORL.Click
        Try

            txthisexploracionclinicaorl_7.CbBuscarEntidad = "hisepisodioclinico"
            txthisexploracionclinicaorl_8.CbBuscarEntidad = "hisepisodioclinico"
            txthisexploracionclinicaorl_7.CbBuscarPosicion = 1
            txthisexploracionclinicaorl_8.CbBuscarPosicion = 4

            Dim strNomBoton As String = DirectCast(sender, KryptonButton).Tag.ToString
            Dim strFiltros As String = "Episodio Clínico"
            Dim strPrincipal As String = "PBuscar_" & BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag.ToString & " " & idTabla & ", 0"


            Dim buscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Presentar, strPrincipal, strFiltros, tabla.ToString)
            buscar.ShowDialog(Me)
            If Not IsNothing(buscar.FilaADevolver) Then
                txthisexploracionclinicaorl_7.Text = buscar.FilaADevolver.Item(0).ToString
                txthisexploracionclinicaorl_8.Text = buscar.FilaADevolver.Item(3).ToString

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEpisodioClinico_exploracionORL_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Same search flow, filling the gynecological exploration fields 4 and 5.
    ''' </summary>
    Private Sub BtnBuscarEpisodioClinico_exploracionGine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEpisodioClinico_exploracionGine.Click
        Try

            txthisexploracionginecologica_4.CbBuscarEntidad = "hisepisodioclinico"
            txthisexploracionginecologica_5.CbBuscarEntidad = "hisepisodioclinico"
            txthisexploracionginecologica_4.CbBuscarPosicion = 1
            txthisexploracionginecologica_5.CbBuscarPosicion = 4

            Dim strNomBoton As String = DirectCast(sender, KryptonButton).Tag.ToString
            Dim strFiltros As String = "Episodio Clínico"
            Dim strPrincipal As String = "PBuscar_" & BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag.ToString & " " & idTabla & ", 0"


            Dim buscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Presentar, strPrincipal, strFiltros, tabla.ToString)
            buscar.ShowDialog(Me)
            If Not IsNothing(buscar.FilaADevolver) Then
                txthisexploracionginecologica_4.Text = buscar.FilaADevolver.Item(0).ToString
                txthisexploracionginecologica_5.Text = buscar.FilaADevolver.Item(3).ToString

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEpisodioClinico_exploracionGinecologica_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Same search flow, filling the obstetric exploration fields 6 and 7.
    ''' </summary>
    Private Sub BtnBuscarEpisodioClinico_exploracionObste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEpisodioClinico_exploracionObste.Click
        Try

            txthisexploracionobstetrica_6.CbBuscarEntidad = "hisepisodioclinico"
            txthisexploracionobstetrica_7.CbBuscarEntidad = "hisepisodioclinico"
            txthisexploracionobstetrica_6.CbBuscarPosicion = 1
            txthisexploracionobstetrica_7.CbBuscarPosicion = 4

            Dim strNomBoton As String = DirectCast(sender, KryptonButton).Tag.ToString
            Dim strFiltros As String = "Episodio Clínico"
            Dim strPrincipal As String = "PBuscar_" & BtnBuscarEpisodioClinico_tratamientofarmacologico.Tag.ToString & " " & idTabla & ", 0"


            Dim buscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.Presentar, strPrincipal, strFiltros, tabla.ToString)
            buscar.ShowDialog(Me)
            If Not IsNothing(buscar.FilaADevolver) Then
                txthisexploracionobstetrica_6.Text = buscar.FilaADevolver.Item(0).ToString
                txthisexploracionobstetrica_7.Text = buscar.FilaADevolver.Item(3).ToString

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEpisodioClinico_exploracionGinecologica_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

End Class
