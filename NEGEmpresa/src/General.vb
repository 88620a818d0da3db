' Consultas de la ficha de la empresa (002): la empresa, sus cuentas, domicilios, contactos, logos y contabilidad,
' el código de entidad de un banco y la casilla predeterminada de cada relación. idTabla es el idEmpresa de la
' ficha e idTablaRel la fila de la relación que se está editando.
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER
    Private idEmpresa As Integer
    Private idRelacion As Integer

    Public Sub New(ByVal idTabla As Object, ByVal idTablaRel As Object)
        idEmpresa = Val(idTabla & "")
        idRelacion = Val(idTablaRel & "")
    End Sub

    ''' <summary>
    ''' Todas las empresas guardadas (sólo puede haber una).
    ''' </summary>
    Public Function Consulta_Empresa() As DataTable
        Return Conexion.CargarDataTable("SELECT * FROM Empresa", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

    Public Function Consulta_Bancos() As DataTable
        Return Relacion("EmpBanco", "")
    End Function

    ''' <summary>
    ''' Los otros domicilios de la empresa del tipo dado.
    ''' </summary>
    Public Function Consulta_Domicilios(ByVal idTipDomicilio As Object) As DataTable
        Conexion.AgregarParametro("idTip", Val(idTipDomicilio & ""))
        Return Relacion("EmpDireccion", " AND idTipDomicilio=@idTip AND idEmpDireccion<>@idRel")
    End Function

    ''' <summary>
    ''' Los otros contactos de la empresa del tipo dado.
    ''' </summary>
    Public Function Consulta_Contactos(ByVal idTipContacto As Object) As DataTable
        Conexion.AgregarParametro("idTip", Val(idTipContacto & ""))
        Return Relacion("EmpContacto", " AND idTipContacto=@idTip AND idEmpContacto<>@idRel")
    End Function

    Public Function Consulta_Logos() As DataTable
        Return Relacion("EmpLogo", "")
    End Function

    Public Function Consulta_Contabilidad() As DataTable
        Return Relacion("EmpContabilidad", "")
    End Function

    ''' <summary>
    ''' Código de entidad (columna 0) del banco idTipBanco.
    ''' </summary>
    Public Function Consulta_TipoBanco(ByVal idTipBanco As Object) As DataTable
        Conexion.AgregarParametro("idTipBanco", Val(idTipBanco & ""))
        Return Conexion.CargarDataTable("SELECT Entidad FROM TipBanco WHERE idTipBanco=@idTipBanco", ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

    ''' <summary>
    ''' Con check, la cuenta idTablaRel queda como la única predeterminada de la empresa.
    ''' </summary>
    Public Sub Update_CheckBanco(ByVal check As Boolean)
        If check Then QuitarPredeterminado("EmpBanco", "")
    End Sub

    Public Sub Update_CheckDomicilio(ByVal check As Boolean, ByVal idTipDomicilio As Object)
        Conexion.AgregarParametro("idTip", Val(idTipDomicilio & ""))
        If check Then QuitarPredeterminado("EmpDireccion", " AND idTipDomicilio=@idTip") Else Conexion.Parametros.Clear()
    End Sub

    Public Sub Update_CheckContacto(ByVal check As Boolean, ByVal idTipContacto As Object)
        Conexion.AgregarParametro("idTip", Val(idTipContacto & ""))
        If check Then QuitarPredeterminado("EmpContacto", " AND idTipContacto=@idTip") Else Conexion.Parametros.Clear()
    End Sub

    Public Sub Update_CheckLogo(ByVal check As Boolean)
        If check Then QuitarPredeterminado("EmpLogo", "")
    End Sub

    ' Filas de la relación tabla de la empresa, con la condición añadida.
    Private Function Relacion(ByVal tabla As String, ByVal condicion As String) As DataTable
        Conexion.AgregarParametro("idEmpresa", idEmpresa)
        Conexion.AgregarParametro("idRel", idRelacion)
        Return Conexion.CargarDataTable("SELECT * FROM " & tabla & " WHERE idEmpresa=@idEmpresa" & condicion, ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

    ' Las demás filas de la relación tabla de la empresa (con la condición añadida) dejan de ser predeterminadas.
    Private Sub QuitarPredeterminado(ByVal tabla As String, ByVal condicion As String)
        Conexion.AgregarParametro("idEmpresa", idEmpresa)
        Conexion.AgregarParametro("idRel", idRelacion)
        Conexion.EjecutarSQL("UPDATE " & tabla & " SET Predeterminado=0 WHERE idEmpresa=@idEmpresa AND id" & tabla & "<>@idRel" & condicion, ConexionSQLSERVER.tipoAcceso.D)
    End Sub

End Class
