' Shows a grid of sales invoices and exports the rows the user selects to STI Gest or to Visual
' Conta. On load it fills the process menu with the two targets and loads the grid through a
' stored procedure named after the form. EjecutarProceso exports to STI Gest at once. For Visual
' Conta it only collapses the layout and clears the company field; the export itself runs from the
' accept button. Both paths read dtFilasSeleccionadas and reload the invoices afterwards.
Imports DevExpress

Imports NEGFichas
Imports NEGExportarContabilidad
Imports NEGSTIGest
Imports NEGVisualConta

Public Class EA_ExportarContabilidad_T_General
    Private NegocioFichas As New NEGFichas.General
    Private NegContablidadSTI As New NEGSTIGest.General
    Private NegContablidadContaPlus As New SPContaPlus2008
    Dim NegContablidadVisualConta As New NEGVisualConta.General
    Public Sub New() 'Constructor
        Try
            InitializeComponent()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#Region "Eventos"
    ''' <summary>
    ''' Sets list mode, builds the menu and loads the grid before restoring the normal layout, so
    ''' the screen opens with rows already present.
    ''' </summary>
    Private Sub EA_SPContaPlus2008_T_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            tipoPantalla = enumTipoPantalla.Lista
            ControlAlmacen = False
            CargarContextMenu()
            CargarFacturas()
            CbAjustarSplitTabPage = TipoEspacio.Normal

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region
#Region "Procedimientos"
    Private Sub CargarContextMenu()
        Try
            CmBtnEjecutarProceso.Items.Add("Exportar a STI Gest")
            CmBtnEjecutarProceso.Items.Add("Exportar a Visual Conta")
            ' Items are named by index, so this relies on the order of the two Add calls above.
            CmBtnEjecutarProceso.Items(0).Name = "STIGest"
            CmBtnEjecutarProceso.Items(1).Name = "VisualConta"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarContextMenu", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The procedure name comes from the form name; a form named EA_ExportarContabilidad_T_General
    ''' runs "EXEC PEA_EA_ExportarContabilidad_T_General".
    ''' </summary>
    Private Sub CargarFacturas()
        Try

            '''''''''''''''''''''''''''''''''
            NombreProc = "EXEC PEA_" & Me.Name
            '''''''''''''''''''''''''''''''''

            Call RefrescarGrid()
            ' Runs after the refresh because it needs the idFaVenta column that the refresh has
            ' just loaded.
            Call DiseñoAdvancedGrid()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarFacturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub DiseñoAdvancedGrid()
        Try

            GV.Columns.Item("idFaVenta").Visible = False
            GV.BestFitColumns()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "DiseñoAdvancedGrid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region
    Public Overrides Sub EjecutarProceso(ByVal Caso As String)
        ' The base handler runs first; with no selected rows only a warning is shown and nothing
        ' is exported.
        MyBase.EjecutarProceso(Caso)

        Try

            If dtFilasSeleccionadas.Rows.Count > 0 Then
                Select Case Caso
                    Case "stigest"

                        Call NegContablidadSTI.ExportarASTIGest(dtFilasSeleccionadas)
                        ' Reloads the grid so it shows the invoices as they are after the export.
                        CargarFacturas()

                    Case "visualconta"

                        ' Nothing is exported here; the panel is collapsed and the company name
                        ' emptied so the user must type it before pressing accept.
                        CbAjustarSplitTabPage = TipoEspacio.Minimizar
                        Me.TxTnomempresa.Text = ""

                End Select
            Else

                MessageBox.Show("Debe seleccionar alguna línea", "Ejecutar Proceso", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProceso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


#Region "BotonesAcepCanc"

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAcep.Click, _
                                                                                                           BtnCan.Click
        Try
            ' Uppercasing the sender's name makes the match independent of how the button names
            ' are cased.
            Select Case sender.Name.ToUpper

                Case "BTNACEP"

                    ' An empty company name blocks the export and leaves the panel open so the
                    ' user can fill it in.
                    If Me.TxTnomempresa.Text <> "" Then
                        NegContablidadVisualConta.ExportarAVisualConta(dtFilasSeleccionadas, Me.TxTnomempresa.Text)
                        CargarFacturas()
                        CbAjustarSplitTabPage = TipoEspacio.Normal
                        MessageBox.Show("Exportación realizada con exito", "exportar a visualconta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Debes rellenar el nombre de la empresa para poder realizar la exportación correctamente.", "Exportar a Visual Conta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If


                Case "BTNCAN"
                    ' Cancel only restores the layout; the selection is left untouched.
                    CbAjustarSplitTabPage = TipoEspacio.Normal

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
