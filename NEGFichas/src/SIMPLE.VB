Imports DATConSQLServer
Imports CLPTextBox
Imports CLPCheckBox
Imports CLPComboBox
Public Class Simple
    Private Conexion As New ConexionSQLSERVER
    Private negocioGen As New NEGGeneral.General
    Private CadenaSQL As String
    Dim negocioFichas As New General

    Public Sub GrabarDatos(ByVal IdDatos As Int64, ByVal NombreControl As String, _
                           ByVal TablaACargar As String, ByVal CampoPadre As String, _
                           ByVal splitCabecera As SplitContainer, ByVal nombreForm As String)
        Dim Ctr As New Object
        Dim TbDatos As New DataTable


        Try

            'cargo el dataAdapter
            TbDatos = Conexion.CargarDataTable("Select * From " & TablaACargar & " ", ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite)
            'paso la cadenaSQL para hacer update
            Dim cadena_SQL As String = "UPDATE " & TablaACargar & " SET "
            For Each Ctr In splitCabecera.Panel2.Controls
                If TypeOf Ctr Is TextBoxEx Then
                    If CType(Ctr, TextBoxEx).Tag <> "" Then
                        CType(Ctr, TextBoxEx).validar()
                        If UCase(Microsoft.VisualBasic.Left(Ctr.Name, Ctr.Name.Length - (CType(Ctr, TextBoxEx).Tag.length + 1))) = UCase(NombreControl) Then
                            If negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                cadena_SQL &= negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf Ctr Is CheckBoxEx Then
                    If CType(Ctr, CheckBoxEx).Tag <> "" Then


                        If UCase(Microsoft.VisualBasic.Left(Ctr.Name, Ctr.Name.Length - (CType(Ctr, CheckBoxEx).Tag.length + 1))) = UCase(NombreControl) Then
                            If negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                                cadena_SQL &= negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos)
                            End If
                        End If
                    End If
                ElseIf TypeOf Ctr Is ComboBoxEx Then
                    If CType(Ctr, ComboBoxEx).CbBuscarEntidad <> "" Then
                        Dim NombreAdodcANadir As String = Ctr.Name
                        If negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            cadena_SQL &= negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                ElseIf TypeOf Ctr Is DateTimePicker Then

                    If UCase(Microsoft.VisualBasic.Left(Ctr.Name, Ctr.Name.Length - (CType(Ctr, DateTimePicker).Tag.length + 1))) = UCase(NombreControl) Then
                        If negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm, TablaACargar, CampoPadre, IdDatos) <> "Pendiente" Then
                            cadena_SQL &= negocioFichas.RellenarAdodc(TbDatos, Ctr, nombreForm.ToString(), TablaACargar, CampoPadre, IdDatos)
                        End If
                    End If
                End If
            Next

            cadena_SQL = Microsoft.VisualBasic.Left(cadena_SQL, cadena_SQL.Length - 1)
            cadena_SQL &= " WHERE " & TbDatos.Columns(0).Caption.ToString() & " = " & IdDatos

            Conexion.EjecutarSQL(cadena_SQL, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Grabar datos", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Information)
        End Try
    End Sub


    Public Sub RellenarText(ByVal NomForm As Form, ByVal id As Long)
        Dim Ctr As New Object
        Dim CtrAux As New Object
        Dim idAuxAdoCmbo As Integer
        Dim splitAuxiliarCabecera As New SplitContainer
        Dim NombreEntidad As String
        Dim descCategoria As String
        Dim nombreTabla As String = negocioGen.DameNombres(NomForm.Name, NEGGeneral.General.tipNombre.NombreADONET)
        Dim idComboCategoria As Integer

        Try
            For Each splitAuxiliarCabecera In NomForm.Controls
                For Each Ctr In splitAuxiliarCabecera.Panel2.Controls
                    If TypeOf Ctr Is TextBoxEx Then

                        If CType(Ctr, TextBoxEx).CbBuscarEntidad <> "" And CType(Ctr, TextBoxEx).Tag = "" Then
                            idComboCategoria = CType(Ctr, TextBoxEx).CbBuscarPosicion + 1
                            NombreEntidad = CType(Ctr, TextBoxEx).CbBuscarEntidad.ToString
                            CadenaSQL = " SELECT name " & _
                                         "  FROM SYSCOLUMNS " & _
                                         " WHERE COLID= " & idComboCategoria & "" & _
                                         "  AND id =  ( SELECT ID " & _
                                         " FROM SYSOBJECTS " & _
                                         " WHERE NAME='" & NombreEntidad & "')"
                            descCategoria = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()

                            CadenaSQL = " SELECT " & descCategoria & " " & _
                                        " FROM " & NombreEntidad & _
                                        " WHERE id" & NombreEntidad & " " & _
                                        "=  (SELECT id" & NombreEntidad & " " & _
                                        " FROM " & nombreTabla & " " & _
                                        " WHERE id" & nombreTabla & "=" & id & ") "

                            If Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows.Count > 0 Then
                                CType(Ctr, TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                            End If
                        Else
                            idComboCategoria = CType(Ctr, TextBoxEx).Tag + 1
                            CadenaSQL = "SELECT name " & _
                            " FROM SYSCOLUMNS" & _
                                        " WHERE COLID= " & idComboCategoria & "" & _
                                        " AND id = ( SELECT ID FROM SYSOBJECTS" & _
                                        " WHERE NAME='" & nombreTabla & "')"
                            descCategoria = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                            CadenaSQL = " SELECT " & descCategoria & " " & _
                            " FROM " & nombreTabla & " " & _
                                            " WHERE id" & nombreTabla & "=" & id & " "
                            CType(Ctr, TextBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                        End If


                    ElseIf TypeOf Ctr Is ComboBoxEx Then
                        idComboCategoria = CType(Ctr, ComboBoxEx).Tag + 1
                        CadenaSQL = "SELECT name " & _
                                      " FROM SYSCOLUMNS" & _
                                      " WHERE COLID= " & idComboCategoria & "" & _
                                      " AND id = ( SELECT ID   FROM SYSOBJECTS" & _
                                      "  WHERE NAME='" & nombreTabla & "')"

                        descCategoria = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                        CadenaSQL = " SELECT " & descCategoria & " " & _
                                    "  FROM " & nombreTabla & " " & _
                                    " WHERE id" & nombreTabla & "=" & id & " "

                        CType(Ctr, ComboBoxEx).Text = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                        If CType(Ctr, ComboBoxEx).Text.ToString <> "" Then
                            idAuxAdoCmbo = CType(Ctr, ComboBoxEx).Text
                        End If

                        negocioFichas.CargarCombo(CType(Ctr, ComboBoxEx).CbBuscarEntidad.ToString, "id" & CType(Ctr, ComboBoxEx).CbBuscarEntidad.ToString, "des" & CType(Ctr, ComboBoxEx).CbBuscarEntidad.ToString, idAuxAdoCmbo, CType(Ctr, ComboBoxEx), NEGGeneral.General.tipoConsulta.ConsultaNormal, NEGGeneral.General.tipoAcceso.MultiUsuarioReadWrite)
                    ElseIf TypeOf Ctr Is DateTimePicker Then
                        idComboCategoria = CType(Ctr, DateTimePicker).Tag + 1
                        CadenaSQL = "SELECT name " & _
                                     " FROM SYSCOLUMNS" & _
                                     " WHERE COLID= " & idComboCategoria & "" & _
                                     " AND id = ( SELECT ID FROM SYSOBJECTS" & _
                                     " WHERE NAME='" & nombreTabla & "')"

                        descCategoria = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                        CadenaSQL = " SELECT " & descCategoria & " " & _
                                     " FROM " & nombreTabla & " " & _
                                     " WHERE id" & nombreTabla & "=" & id & " "

                        If Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString() <> "" Then
                            If CType(Ctr, DateTimePicker).Format = DateTimePickerFormat.Time Then
                                CType(Ctr, DateTimePicker).Text = CDate(Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString())
                            Else
                                CType(Ctr, DateTimePicker).Value = CDate(Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString())
                                CType(Ctr, DateTimePicker).Checked = True
                            End If
                        End If
                    ElseIf TypeOf Ctr Is CheckBoxEx Then

                        idComboCategoria = CType(Ctr, CheckBoxEx).Tag + 1
                        CadenaSQL = "SELECT name " & _
                                      " FROM SYSCOLUMNS" & _
                                      " WHERE COLID= " & idComboCategoria & "" & _
                                      " AND id = ( SELECT ID FROM SYSOBJECTS" & _
                                      " WHERE NAME='" & nombreTabla & "')"

                        descCategoria = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0).ToString()
                        CadenaSQL = " SELECT " & descCategoria & " " & _
                                     " FROM " & nombreTabla & " " & _
                                     " WHERE id" & nombreTabla & "=" & id & " "

                        If Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows.Count > 0 Then
                            CType(Ctr, CheckBoxEx).Checked = Conexion.CargarDataTable(CadenaSQL, ConexionSQLSERVER.tipoConsulta.ConsultaNormal, ConexionSQLSERVER.tipoAcceso.MultiUsuarioReadWrite).Rows(0).Item(0)
                        End If

                    End If
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RellenarText", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
