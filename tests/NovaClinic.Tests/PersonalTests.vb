Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' La ficha del personal (052 Personal_F_General sobre FormFicha) desde su tabla del menú
''' (opPersonal_T_General, tipo de ficha 1, NORMAL), con sus pestañas de relación y sus comprobaciones.
''' </summary>
Public Class PersonalTests

    ' Como el clic en la fila de la tabla de relación en la rejilla de pestañas de la ficha.
    Friend Shared Sub Pestaña(ByVal f As Form, ByVal tablaRel As String)
        Dim grid = CType(Campo(f, "TDBGridBTN"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        grid.Row = Enumerable.Range(0, CType(grid.DataSource, DataTable).Rows.Count).First(Function(i) grid.Columns(0).CellText(i) = tablaRel)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
        Esperar(100)
    End Sub

    Private Shared Sub Salir(ByVal c As Control)
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Un empleado nuevo con un documento (la letra del DNI al salir del número) y una configuración de citas,
    ' grabado, abierto otra vez desde la tabla y cambiado.
    <Fact>
    Public Sub EmpleadoNuevoConDocumentoYCitasGrabadoYCambiado()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "Personal_T_General", 511, "NORMAL")
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla)
            Dim id As Integer = f.idTabla
            Assert.Equal("PREPersonal.Personal_F_General", f.GetType.FullName)

            Pestaña(f, "peridentificacion")
            Pulsar(f, "TBtnNuevo")
            CType(Campo(f, "cmbperidentificacion_2"), ComboBox).SelectedValue = 1
            Campo(f, "txtperidentificacion_3").Text = "12345678"
            Salir(Campo(f, "txtperidentificacion_3"))
            Assert.Equal("Z", Campo(f, "txtperidentificacion_4").Text)
            Campo(f, "txtperidentificacion_4").Text = "A"
            Salir(Campo(f, "txtperidentificacion_4"))
            Assert.Equal("Z", Campo(f, "txtperidentificacion_4").Text)
            Pulsar(f, "btnAceptar")

            ' Cuántos intervalos ocupa cada tipo de cita (el combo se llena de TipAgeCita): otra configuración del
            ' mismo tipo (consulta) se rechaza; cambiada a sesión, se graba en su fila.
            Datos.EjecutarSQL("INSERT INTO PerCfgAgeCita (idPerCfgAgeCita, idPersonal, idTipAgeCita, NumIntervalosOcupar) SELECT ISNULL(MAX(idPerCfgAgeCita), 0) + 1, " & id & ", 1, 3 FROM PerCfgAgeCita")
            Pestaña(f, "percfgagecita")
            Pulsar(f, "TBtnNuevo")
            ' Sin tipo de cita elegido, el aviso lo pide.
            CType(Campo(f, "cmbpercfgagecita_2"), ComboBox).SelectedIndex = -1
            Pulsar(f, "btnAceptar")
            Assert.Equal({"Comprobar Datos: Para poder continuar debe completar los siguientes datos : " & vbCrLf & " - Tipo de cita." & vbCrLf}, Entorno.Mensajes)
            Entorno.Mensajes.Clear()
            CType(Campo(f, "cmbpercfgagecita_2"), ComboBox).SelectedValue = 1
            Campo(f, "txtpercfgagecita_3").Text = "2"
            Pulsar(f, "btnAceptar")
            Assert.Equal({"Comprobar Datos: Para poder continuar debe completar los siguientes datos : " & vbCrLf & " - No puede haber dos configuraciones de citas con el mismo tipo."}, Entorno.Mensajes)
            CType(Campo(f, "cmbpercfgagecita_2"), ComboBox).SelectedValue = 7
            Pulsar(f, "btnAceptar")
            Entorno.Mensajes.Clear()

            Campo(f, "text_1").Text = "LAURA"
            Campo(f, "text_2").Text = "GÓMEZ"
            Campo(f, "text_3").Text = "RUIZ"
            CType(Campo(f, "text_4"), ComboBox).SelectedValue = 1
            Pulsar(f, "TBtnAceptar")
            Assert.True(f.IsDisposed)
            Assert.Equal("LAURA|GÓMEZ|RUIZ|1", String.Join("|", Leer("SELECT Nombre, Apellido1, Apellido2, idTipEstadoPersonal FROM Personal WHERE idPersonal = " & id).Rows(0).ItemArray))
            Assert.Equal("1|12345678|Z", String.Join("|", Leer("SELECT idTipDocumento, NumIdentificacion, Letra FROM PerIdentificacion WHERE idPersonal = " & id).Rows(0).ItemArray))
            Assert.Equal("1|3,7|2", String.Join(",", Leer("SELECT idTipAgeCita, NumIntervalosOcupar FROM PerCfgAgeCita WHERE idPersonal = " & id & " ORDER BY idPerCfgAgeCita").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))))
            Assert.Contains(id, Filas(tabla))

            f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, id)
            Assert.Equal("GÓMEZ", Campo(f, "text_2").Text)
            Campo(f, "text_2").Text = "GÓMEZ PELAYO"
            Pulsar(f, "TBtnGuardar")
            Pulsar(f, "TBtnCerrar")
            Assert.Equal("GÓMEZ PELAYO", Leer("SELECT Apellido1 FROM Personal WHERE idPersonal = " & id).Rows(0)(0))
            Assert.Empty(Entorno.Mensajes)
            For Each t In {"PerIdentificacion", "PerCfgAgeCita", "Personal"}
                Datos.EjecutarSQL("DELETE FROM " & t & " WHERE idPersonal = " & id)
            Next
        End Using
    End Sub

    ' Cambiar de banco copia su código de entidad y vacía la sucursal y los dígitos de control de la cuenta, no el
    ' documento de identidad de otra pestaña.
    <Fact>
    Public Sub CambiarDeBancoVaciaSucursalYDigitosDeControl()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Personal_T_General", 511, "NORMAL"))
            Dim id As Integer = f.idTabla
            Pestaña(f, "perbanco")
            Pulsar(f, "TBtnNuevo")
            Campo(f, "txtperidentificacion_3").Text = "12345678"
            Campo(f, "txtperbanco_9").Text = "0418"
            Campo(f, "txtperbanco_10").Text = "45"
            CType(Campo(f, "cmbperbanco_2"), ComboBox).SelectedValue = 1603
            Assert.Equal("2100||", Campo(f, "txtperbanco_8").Text & "|" & Campo(f, "txtperbanco_9").Text & "|" & Campo(f, "txtperbanco_10").Text)
            Assert.Equal("12345678", Campo(f, "txtperidentificacion_3").Text)
            Pulsar(f, "btnCancelar")
            f.Dispose()
            Datos.EjecutarSQL("DELETE FROM PerBanco WHERE idPersonal = " & id)
            Datos.EjecutarSQL("DELETE FROM Personal WHERE idPersonal = " & id)
        End Using
    End Sub

    ' El aviso de Formación al grupo de ADMIN con ADMIN de destinatario: al grabar ADMIN una fila, la entrada le
    ' llega una vez, como propietario, sin caja de error.
    <Fact>
    Public Sub AvisoDeFormacionAlQueGrabaSinError()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("INSERT INTO CfgAgenda (idCfgAgenda, idCfgCampo, idCfgGrupo, Mensaje) VALUES (1, 51105, 1, 'FORMACIÓN')")
        Datos.EjecutarSQL("INSERT INTO CfgAgeEnvio (idCfgAgeEnvio, idCfgAgenda, idCfgUsuario) VALUES (1, 1, 1)")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Personal_T_General", 511, "NORMAL"), 1100)
            Pestaña(f, "performacion")
            Pulsar(f, "TBtnNuevo")
            Pulsar(f, "btnAceptar")
            f.Dispose()
        End Using
        Assert.Empty(Entorno.Mensajes)
        Assert.Equal({"1:True"}, Leer("SELECT idPersonal, Propietario FROM RLAgePer WHERE idAgeDiario IN (SELECT idAgeDiario FROM AgeDiario WHERE NomTablaRel = 'performacion')").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & CBool(r(1))))
        For Each orden In {"DELETE FROM RLAgePer WHERE idAgeDiario IN (SELECT idAgeDiario FROM AgeDiario WHERE NomTablaRel = 'performacion')", "DELETE FROM AgeDiario WHERE NomTablaRel = 'performacion'", "DELETE FROM CfgAgeEnvio", "DELETE FROM CfgAgenda", "DELETE FROM PerFormacion"}
            Datos.EjecutarSQL(orden)
        Next
    End Sub

    ' La ficha de LAURA FISIO, con su fila de Anexo de números vacíos (Edad, Nº Taquilla…) en la pestaña de solo
    ' lectura, se cierra con Cerrar.
    <Fact>
    Public Sub FichaConAnexoDeNumerosVaciosSeCierra()
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "Personal_T_General", 511, "NORMAL"), 1500)
            Pulsar(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
        End Using
    End Sub

End Class
