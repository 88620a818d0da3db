Imports DATConSQLServer
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraNavBar
''' <summary>
''' Seguridad del menú principal: las opciones que el usuario puede ver, con sus permisos propios
''' (CfgRUsuCam) y los de sus grupos (CfgRUsuGru → CfgRGruCam), en la tabla temporal de la sesión.
''' </summary>
Public Class General

    Private Conexion As New ConexionSQLSERVER

    ''' <summary>
    ''' Crea la tabla temporal, llena krHorizontal con una página por opción raíz (Tag = tipo &amp; "_" &amp;
    ''' idCfgCampo) y la NavBar con un grupo por carpeta y un enlace por opción (Tag = idCfgCampo), y
    ''' devuelve la tabla de permisos: idCfgCampo, NombreInterno, NombreExterno y el resto de columnas.
    ''' </summary>
    Public Function CargarSeguridad(ByVal krHorizontal As KryptonNavigator, ByVal nombreTablaTemp As String, ByVal NavBar As NavBarControl, ByVal idUsuario As Integer) As DataTable
        Dim dt As DataTable
        Dim grupo As NavBarGroup
        Try
            EliminarTablaTemporal(nombreTablaTemp)
            Conexion.AgregarParametro("idUsuario", idUsuario)
            Conexion.CargarDataTable("SELECT c.idCfgCampo, c.NombreInterno, c.NombreExterno, c.idCfgCampoPadre, c.idCfgTipoCampo, c.idCfgTipoFicha, c.NombreEnsamblado, c.CargaTabla, c.Orden, c.Nivel," & _
                " MAX(r.Ver) AS Ver, MAX(r.Crear) AS Crear, MAX(r.Modificar) AS Modificar, MAX(r.Eliminar) AS Eliminar, MAX(r.Imprimir) AS Imprimir, MAX(r.Exportar) AS Exportar" & _
                " INTO " & nombreTablaTemp & " FROM CfgCampo c INNER JOIN" & _
                " (SELECT idCfgCampo, Ver, Crear, Modificar, Eliminar, Imprimir, Exportar FROM CfgRUsuCam WHERE idCfgUsuario = @idUsuario" & _
                " UNION ALL SELECT g.idCfgCampo, g.Ver, g.Crear, g.Modificar, g.Eliminar, g.Imprimir, g.Exportar FROM CfgRGruCam g INNER JOIN CfgRUsuGru u ON u.idCfgGrupo = g.idCfgGrupo WHERE u.idCfgUsuario = @idUsuario) r" & _
                " ON r.idCfgCampo = c.idCfgCampo" & _
                " GROUP BY c.idCfgCampo, c.NombreInterno, c.NombreExterno, c.idCfgCampoPadre, c.idCfgTipoCampo, c.idCfgTipoFicha, c.NombreEnsamblado, c.CargaTabla, c.Orden, c.Nivel", _
                ConexionSQLSERVER.tipoConsulta.S, ConexionSQLSERVER.tipoAcceso.D)
            dt = Conexion.CargarDataTable("SELECT * FROM " & nombreTablaTemp & " ORDER BY Orden", ConexionSQLSERVER.tipoConsulta.S, ConexionSQLSERVER.tipoAcceso.D)

            krHorizontal.Pages.Clear()
            NavBar.Groups.Clear()
            NavBar.Items.Clear()
            ' Los grupos van antes que las páginas: al añadir la primera página se selecciona y muestra los suyos.
            For Each fila As DataRow In dt.Select("Ver = 1 AND idCfgCampoPadre = 0", "Orden")
                For Each carpeta As DataRow In dt.Select("Ver = 1 AND idCfgTipoCampo = 8 AND idCfgCampoPadre = " & fila("idCfgCampo").ToString, "Orden")
                    grupo = NavBar.Groups.Add(New NavBarGroup(carpeta("NombreExterno").ToString))
                    grupo.Name = carpeta("NombreInterno").ToString
                    grupo.Expanded = True
                    grupo.Visible = False
                    For Each opcion As DataRow In dt.Select("Ver = 1 AND (idCfgTipoCampo = 5 OR idCfgTipoCampo = 10) AND idCfgCampoPadre = " & carpeta("idCfgCampo").ToString, "Orden")
                        Dim enlace As New NavBarItem(opcion("NombreExterno").ToString)
                        enlace.Name = opcion("NombreInterno").ToString
                        enlace.Tag = opcion("idCfgCampo").ToString
                        NavBar.Items.Add(enlace)
                        grupo.ItemLinks.Add(enlace)
                    Next
                Next
            Next
            For Each fila As DataRow In dt.Select("Ver = 1 AND idCfgCampoPadre = 0", "Orden")
                Dim pagina As New KryptonPage
                pagina.Text = fila("NombreExterno").ToString
                pagina.Name = fila("NombreInterno").ToString
                pagina.Tag = fila("idCfgTipoCampo").ToString & "_" & fila("idCfgCampo").ToString
                krHorizontal.Pages.Add(pagina)
            Next
            Return dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CargarSeguridad", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return New DataTable
        Finally
            Conexion.Parametros.Clear()
        End Try
    End Function

    Public Sub EliminarTablaTemporal(ByVal nombreTabla As String)
        Try
            Conexion.EjecutarSQL("IF OBJECT_ID('" & nombreTabla & "') IS NOT NULL DROP TABLE " & nombreTabla, ConexionSQLSERVER.tipoAcceso.D)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EliminarTablaTemporal", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Pide confirmación y borra el registro id de la tabla. Devuelve True si se ha borrado.
    ''' </summary>
    Public Function eliminarRelacion(ByVal tabla As String, ByVal id As Integer, ByVal aplicacion As String) As Boolean
        Try
            If MessageBox.Show("Se va a eliminar el registro seleccionado. ¿Desea continuar?", aplicacion, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return False
            End If
            Conexion.AgregarParametro("id", id)
            Conexion.EjecutarSQL("DELETE FROM " & tabla & " WHERE id" & tabla & " = @id", ConexionSQLSERVER.tipoAcceso.D)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eliminar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Conexion.Parametros.Clear()
        End Try
    End Function
End Class
