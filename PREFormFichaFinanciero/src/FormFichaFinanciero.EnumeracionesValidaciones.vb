' Lo que la ficha financiera usa y no tenía: enumeraciones, delegados de sus eventos, aceptar/guardar la cabecera,
' validaciones que sobrescriben las fichas hijas, pestañas y parámetros.
Partial Public Class FormFichaFinanciero
    Inherits System.Windows.Forms.Form

    Public Delegate Sub Event_TBtnAceptar_ClickEventHandler()
    Public Delegate Sub Event_TBtnCerrar_ClickEventHandler()

    Enum TipoEspacio
        Ocultar
        Reducido
        Estandar
        Doble
        Triple
        Cuadrúple
        Quintuple
        CincoPiexelArriba
        TresMasPuntos
    End Enum

    ' Mismos valores que los de FormFicha: la tabla asigna los de FormFicha a estadoPrincipal.
    Enum tipestadoPrincipal
        Editar
        Nuevo
    End Enum

    Enum tipestadoRelacion
        Editar
        Nuevo
    End Enum

    Public Overridable Function validarDatosCabecera() As Boolean
        Return True
    End Function

    Public Overridable Function validarDatosTab() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Comprueba el número oficial del contador, graba la cabecera y los campos financieros y, si cerrar,
    ''' avisa a la tabla con Event_TBtnAceptar_Click. Continuar queda a False si no se pudo grabar.
    ''' </summary>
    Protected Sub MetodoBotonAceptar(ByVal cerrar As Boolean)
        Try
            Continuar = True
            If idCfgContador <> -1 Then
                If negFichas.ContadorDuplicado(CInt(idTabla), tabla, NumOficial) Then
                    MessageBox.Show("El número " & NumOficial & " ya existe", "Contador Número", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continuar = False
                    Exit Sub
                End If
                If Not negFichasFinanciero.ValidarContador(NumOficial, idCfgContador) Then
                    Continuar = False
                    Exit Sub
                End If
            End If
            estadoPrincipal = tipestadoPrincipal.Editar
            negFichasFinanciero.GrabarDatos(CLng(idTabla), "text", tabla, "campopadre", SplitContainer4, Me.Name.ToString, Panel1)
            If idCfgContador <> -1 Then negFichas.ContadorActualizar(CInt(idTabla), tabla, NumOficial)
            If cerrar Then RaiseEvent Event_TBtnAceptar_Click()
        Catch ex As Exception
            Continuar = False
            MessageBox.Show(ex.Message, "MetodoBotonAceptar", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub DesabilitarNuevo(ByVal pNombreTablaRelSel As String)
        Try
            ' Las tablas ANEXO admiten una sola fila.
            If pNombreTablaRelSel.ToUpper.Contains("ANEXO") Then
                TBtnNuevo.Enabled = (TDBGrid1.RowCount = 0)
                btnNuevaRela.Enabled = False
            Else
                btnNuevaRela.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DesabilitarNuevo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub RedimensionarTabPage()
        Try
            ' El Tag de la pestaña guarda la altura de la rejilla; vacío, la de siempre.
            If CStr(JTab.TabPages(tablaRel).Tag) <> "" Then
                SplitContainer3.SplitterDistance = CInt(JTab.TabPages(tablaRel).Tag)
            Else
                SplitContainer3.SplitterDistance = 445
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Los parámetros (CfgParametro) de la entrada de menú de la ficha.
    ''' </summary>
    Protected Sub CargarParametros()
        Try
            Dim conexion As New DATConSQLServer.ConexionSQLSERVER
            conexion.AgregarParametro("idCfgCampo", idCfgCampo)
            dtParametro = conexion.CargarDataTable("SELECT RefParametro, Valor FROM CfgParametro WHERE idCfgCampo=@idCfgCampo", 0, 0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarParametros", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
