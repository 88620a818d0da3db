' Loads one row of HisTratamientoFarmacologico into this form and writes the form back to that
' row. Saving may first create the row through NGSQL.insertarId. It then sends a single UPDATE
' built from the form's controls, keyed on the id in txthistratamientofarmacologico_0. Loading
' reads the row by id and copies each column into the direct children of SplitContainer1.Panel2,
' using each control's Tag as the column index. Numeric fields go through ValorNumerico before
' they are put into SQL, and failures in either path end in a message box instead of being
' rethrown.
Imports NEGHistoriaClinica
Imports PREFormFicha.frmPadreFicha
Imports NEGFichas
Imports System.Globalization

Partial Public Class frmTratamientoFarmacologico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With default values Insert is 0 and Update is 1, so the check of pAccionARealizar against 0
    ''' in the save method means Insert.
    ''' </summary>
    Public Enum AccionARealizar
        Insert
        Update
    End Enum

    ''' <summary>
    ''' Parses with the invariant culture. Only surrounding whitespace, a leading sign and a dot
    ''' decimal point are allowed, so thousands separators and exponents fail. The value is returned
    ''' re-rendered with a dot, so only a plain number reaches the SQL text; for example " -3.50 "
    ''' becomes "-3.50", and an empty box throws.
    ''' </summary>
    Private Shared Function ValorNumerico(ByVal texto As String) As String
        Dim valor As Decimal
        If Not Decimal.TryParse(texto, NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or _
                                NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, _
                                CultureInfo.InvariantCulture, valor) Then
            ' The caller's Try catches this, so one bad field cancels the whole UPDATE and its
            ' message is shown instead.
            Throw New ArgumentException("Valor numérico no válido: " & texto)
        End If
        Return valor.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Sub Metodo_Guardar_Click()
        Try
            ' The row has to exist before the UPDATE below, because the UPDATE only fills columns
            ' of an existing id.
            If pAccionARealizar = 0 Then ' inserta mediante sp_xxx y devuelve el (G_ID)
                NGSQL.insertarId("HisTratamientoFarmacologico", txthistratamientofarmacologico_0.Text)
            End If
            ' Todas as tablas têm um campo identity com o nome da própria tabela terminando com ID
            ' A principio, para garantir que não damos problemas se por alguma eventualidade
            ' no UPDATE falta algum campo, vamos enviar todos os campos da tabela para o servidor. Alterar sempre 
            ' que assim o desejeis.
            NGSQL.EjecutarSQL("UPDATE HisTratamientoFarmacologico SET  " & vbTab & vbTab & "idHisDiagnosticoMedico= " & ValorNumerico(txthistratamientofarmacologico_2.Text) & _
            ",  " & vbTab & vbTab & "DesDiagCIE10= '" & Replace(txthistratamientofarmacologico_3.Text, "'", "''") & "'" & _
            ", " & vbTab & vbTab & "DesCodigoCIE10='" & Replace(txthistratamientofarmacologico_4.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "idMedicamento=" & ValorNumerico(txthistratamientofarmacologico_5.Text) & _
            ",  " & vbTab & vbTab & "NombreMedicamento='" & Replace(txthistratamientofarmacologico_6.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "DescripcionMedicamento='" & Replace(txthistratamientofarmacologico_7.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "Unidades=" & ValorNumerico(txthistratamientofarmacologico_8.Text) & _
            ",  " & vbTab & vbTab & "Desayuno=" & chkhistratamientofarmacologico_9.CheckState & _
            ",  " & vbTab & vbTab & "CantDesayuno=" & NGSQL.FormatoSql(txthistratamientofarmacologico_10.Text) & _
            ",  " & vbTab & vbTab & "Com=" & chkhistratamientofarmacologico_11.CheckState & _
            ",  " & vbTab & vbTab & "CantComida=" & NGSQL.FormatoSql(txthistratamientofarmacologico_12.Text) & _
            ",  " & vbTab & vbTab & "Mer=" & chkhistratamientofarmacologico_13.CheckState & _
            ",  " & vbTab & vbTab & "CantMerien=" & NGSQL.FormatoSql(txthistratamientofarmacologico_14.Text) & _
            ",  " & vbTab & vbTab & "Cen=" & chkhistratamientofarmacologico_15.CheckState & _
            ",  " & vbTab & vbTab & "CantCena=" & NGSQL.FormatoSql(txthistratamientofarmacologico_16.Text) & _
            ",  " & vbTab & vbTab & "Noc=" & chkhistratamientofarmacologico_17.CheckState & _
            ",  " & vbTab & vbTab & "CantNoch=" & NGSQL.FormatoSql(txthistratamientofarmacologico_18.Text) & _
            ",  " & vbTab & vbTab & "TotalDia=" & NGSQL.FormatoSql(txthistratamientofarmacologico_19.Text) & _
            ",  " & vbTab & vbTab & "FecInicio='" & txthistratamientofarmacologico_20.Value.ToShortDateString & "'" & _
            ",  " & vbTab & vbTab & "FecFin='" & txthistratamientofarmacologico_21.Value.ToShortDateString & "'" & _
            ",  " & vbTab & vbTab & "Cronico=" & chkhistratamientofarmacologico_22.CheckState & _
            ",  " & vbTab & vbTab & "Visado=" & chkhistratamientofarmacologico_23.CheckState & _
            ", " & vbTab & vbTab & "FechaInicioVisado='" & txthistratamientofarmacologico_24.Value.ToShortDateString & "'" & _
            ",  " & vbTab & vbTab & "FechaFinVisado='" & txthistratamientofarmacologico_25.Value.ToShortDateString & "'" & _
            ",  " & vbTab & vbTab & "FechaUltimoVisado='" & txthistratamientofarmacologico_26.Value.ToShortDateString & "'" & _
            ",  " & vbTab & vbTab & "idHisEpisodioClinico=" & ValorNumerico(txthistratamientofarmacologico_27.Text) & _
            ", " & vbTab & vbTab & "FechaIniEpisodioClinico='" & Replace(txthistratamientofarmacologico_28.Text, "'", "''") & "'" & _
            ", " & vbTab & vbTab & "FechaFinEpisodioClinico='" & Replace(txthistratamientofarmacologico_29.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "DescripcionEpisodioClinico='" & Replace(txthistratamientofarmacologico_30.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "idTipPeriocidad=" & ValorNumerico(Convert.ToString(cmbhistratamientofarmacologico_31.SelectedValue, CultureInfo.InvariantCulture)) & _
            ",  " & vbTab & vbTab & "FechaPrevistaFin='" & Replace(txthistratamientofarmacologico_32.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "Observaciones='" & Replace(txthistratamientofarmacologico_33.Text, "'", "''") & "'" & _
            ",  " & vbTab & vbTab & "CFarmaco=" & ValorNumerico(txthistratamientofarmacologico_34.Text) & _
            " WHERE idHisTratamientoFarmacologico = " & _
           ValorNumerico(txthistratamientofarmacologico_0.Text) & "", Global.NEGGeneral.General.tipoAcceso.TSQL)
        Catch ex As Exception
            ' Nothing is rethrown, so the caller gets no signal that the save failed beyond this
            ' message.
            MessageBox.Show(ex.Message, "Metodo_Guardar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from the row whose id is given. Each control's Tag must hold the ordinal of
    ''' its column in the SELECT * result.
    ''' </summary>
    Private Sub CargarDatosValoracion(ByVal pIDHisTratamientoFarmacologico As Integer)
        Dim dtDatos As New DataTable
        Dim c As New Object
        Try
            ' The id is an Integer, so concatenating it adds only digits to the WHERE clause.
            dtDatos = NGSQL.EjecutarSelect(" SELECT *  FROM HisTratamientoFarmacologico " & _
                                                 " WHERE (IDHisTratamientoFarmacologico =" & pIDHisTratamientoFarmacologico & " )", Global.NEGGeneral.General.tipoAcceso.TSQL)
            ' Only direct children of Panel2 are visited, and a control is filled only if both its
            ' type and its three-letter name prefix match.
            For Each c In SplitContainer1.Panel2.Controls
                If TypeOf c Is CLPComboBox.ComboBoxEx Then
                    If Strings.Left(CType(c, Control).Name.ToUpper, 3) = "CMB" Then
                        ' If the SELECT returns no row, Rows(0) throws at the first matching
                        ' control and the handler below reports it.
                        CType(c, CLPComboBox.ComboBoxEx).SelectedValue = dtDatos.Rows(0)(CInt(CType(c, Control).Tag))
                    End If
                ElseIf TypeOf c Is CLPTextBox.TextBoxEx Then
                    If Strings.Left(CType(c, Control).Name.ToUpper, 3) = "TXT" Then
                        CType(c, CLPTextBox.TextBoxEx).Text = dtDatos.Rows(0)(CInt(CType(c, Control).Tag)).ToString
                    End If
                ElseIf TypeOf c Is CLPCheckBox.CheckBoxEx Then
                    If Strings.Left(CType(c, Control).Name.ToUpper, 3) = "CHK" Then
                        ' The column value is converted to Boolean implicitly, so a DBNull in that
                        ' column throws here.
                        CType(c, CLPCheckBox.CheckBoxEx).Checked = (dtDatos.Rows(0)(CInt(CType(c, Control).Tag)))
                    End If
                ElseIf TypeOf c Is CLPDateTimePicker.DateTimePickerEx Then
                    ' Date pickers share the TXT prefix with text boxes, matching their names on
                    ' the save side. They are filled through Text from the column's string form.
                    If Strings.Left(CType(c, Control).Name.ToUpper, 3) = "TXT" Then
                        CType(c, CLPDateTimePicker.DateTimePickerEx).Text = dtDatos.Rows(0)(CInt(CType(c, Control).Tag)).ToString
                    End If
                End If
            Next
        Catch ex As Exception
            ' Controls filled before an error keep their new values, so a failure can leave the
            ' form partly loaded.
            MessageBox.Show(ex.Message, "CargarDatosValoracion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
