Public Class Material
    Private CadenaSQL As String
    Dim negocioFichas As New General
    Public Function DescripcionMaterial(ByVal pidMaterial As Integer) As DataTable
        Dim TbDatos As New DataTable
        Try
            CadenaSQL = "SELECT Descripcion, PrecioVenta   " & _
                                   "FROM MatAnexo INNER JOIN  Material ON MatAnexo.idMaterial = Material.idMaterial  " & _
                                   "WHERE Material.idMaterial=" & pidMaterial & " "
            TbDatos = negocioFichas.EjecutarSelect(CadenaSQL, NEGGeneral.General.tipoAcceso.MultiUsuarioReadWrite)
            If TbDatos.Rows.Count <= 0 Then
                TbDatos.Rows.Add("EL MATERIAL SELECCIONADO NO EXISTE", "-1")
            End If
            Return TbDatos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DescripcionMaterial", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return TbDatos
        End Try
    End Function
End Class
