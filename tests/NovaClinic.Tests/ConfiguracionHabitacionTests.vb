Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' El diálogo de asignación de habitación (010 frmConfiguracionHabitacion), abierto como en el ejemplo del
''' README para el residente 1601 de los datos de ejemplo, que ocupa la plaza 1601.
''' </summary>
Public Class ConfiguracionHabitacionTests

    Private Shared Function Dialogo() As Form
        Preparar()
        Dim tipo = Reflection.Assembly.LoadFrom(Path.Combine(Carpeta, "PREConfiguracionHabitacion.dll")).GetType("PREConfiguracionHabitacion.frmConfiguracionHabitacion")
        Return CType(Activator.CreateInstance(tipo, {1601, "ANTONIO PÉREZ LÓPEZ", 1601}), Form)
    End Function

    ' Las plazas y el histórico del residente 1601 como en los datos de ejemplo.
    Private Shared Sub Sembrar()
        Datos.EjecutarSQL("UPDATE CfgPlaHabitacionPlaza SET idTipEstadoPlaza = CASE WHEN idCfgPlaHabitacionPlaza = 1601 THEN 2 ELSE 0 END, idResidente = CASE WHEN idCfgPlaHabitacionPlaza = 1601 THEN 1601 ELSE NULL END WHERE idCfgPlaHabitacionPlaza BETWEEN 1601 AND 1603")
        Datos.EjecutarSQL("DELETE FROM ResHistoMovimiento WHERE idResidente = 1601 AND idResHistoMovimiento <> 1601")
        Datos.EjecutarSQL("UPDATE ResHistoMovimiento SET FecFin = NULL WHERE idResHistoMovimiento = 1601")
        Datos.EjecutarSQL("DELETE FROM ResContrato WHERE idResidente = 1601")
    End Sub

    Private Shared Function Plazas() As String
        Return String.Join(",", Leer("SELECT idCfgPlaHabitacionPlaza, idTipEstadoPlaza, idResidente FROM CfgPlaHabitacionPlaza WHERE idCfgPlaHabitacionPlaza BETWEEN 1601 AND 1603 ORDER BY 1").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    ' Lista las plazas libres; elegida la 1603 y asignada, la 1601 queda libre y la 1603 ocupada por el
    ' residente, con su movimiento, su contrato (habitación individual más su dependencia) y su último movimiento.
    <Fact>
    Public Sub AsignarUnaPlazaLibreMueveAlResidente()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Sembrar()
        Using f = Dialogo()
            f.Show()
            Esperar()
            Dim gv = CType(Campo(f, "GC"), DevExpress.XtraGrid.GridControl).MainView
            Dim filas = CType(CType(Campo(f, "GC"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
            Assert.Equal({1602, 1603}, filas.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("idCfgPlaHabitacionPlaza"))))
            CType(gv, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 1
            Pulsar(f, "TBtnAsignar")
            Assert.Equal({": ¿Estas seguro de que deseas asignar al Residente ANTONIO PÉREZ LÓPEZ a la siguiente habitación?", "Asignar Habitación: Habitación asignada correctamente"}, Entorno.Mensajes)
        End Using
        Assert.Equal("1601|0|,1602|0|,1603|2|1601", Plazas())
        Dim movimientos = Leer("SELECT idCfgPlaHabitacionPlaza, idTipResMovimiento, FecFin, DescripcionHabitacion FROM ResHistoMovimiento WHERE idResidente = 1601 ORDER BY idResHistoMovimiento")
        Assert.Equal(Format(Date.Today, "dd/MM/yyyy"), movimientos.Rows(0)("FecFin"))
        Assert.Equal("1603|9|Habitación 102", String.Join("|", movimientos.Rows(1)("idCfgPlaHabitacionPlaza"), movimientos.Rows(1)("idTipResMovimiento"), movimientos.Rows(1)("DescripcionHabitacion")))
        Assert.Equal("1500|Habitación 102|1500", String.Join("|", Leer("SELECT ImpCuota, Habitacion, ImpCuotaMasExtra FROM ResContrato WHERE idResidente = 1601").Rows(0).ItemArray))
        Assert.Equal("ESTANCIA PERMANENTE RESIDENCIA", Leer("SELECT Movimiento FROM Residente WHERE idResidente = 1601").Rows(0)(0))
        Sembrar()
    End Sub

    ' Sin plazas libres, aceptar la pregunta deja libre la plaza del residente (antes la marcaba ocupada).
    <Fact>
    Public Sub SinPlazasLibresLiberarDejaLaPlazaLibre()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Sembrar()
        Datos.EjecutarSQL("UPDATE CfgPlaHabitacionPlaza SET idTipEstadoPlaza = 2 WHERE idTipEstadoPlaza = 0")
        Dialogo().Dispose()
        Assert.StartsWith("Asignación de Residentes: No hay habitaciones libres", Entorno.Mensajes.Single)
        Assert.StartsWith("1601|0|,", Plazas())
        Sembrar()
    End Sub

    ' Si el usuario quita la marca de la plaza y asigna, no se le dice que se ha asignado (antes sí) y el
    ' residente conserva su plaza (antes quedaba libre).
    <Fact>
    Public Sub AsignarSinPlazaMarcadaNoSeDaPorAsignada()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Sembrar()
        Using f = Dialogo()
            f.Show()
            Esperar()
            Dim gv = CType(CType(Campo(f, "GC"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            gv.SetRowCellValue(gv.FocusedRowHandle, "Seleccion", False)
            Pulsar(f, "TBtnAsignar")
            Assert.Equal("Asignar Habitación: No se ha asignado la habitación", Entorno.Mensajes.Last)
        End Using
        Assert.Equal("1601|2|1601,1602|0|,1603|0|", Plazas())
        Sembrar()
    End Sub

End Class
