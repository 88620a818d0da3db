' Reglas de la factura de venta (042 FaVenta_F_General) según la entidad facturable: su configuración de factura
' (EntCnfFactura: sistema de facturación, dónde va el IVA, si deja elegir paciente), su anexo (IVA), su domicilio y
' banco predeterminados, sus conceptos (RlEntCnt); y los datos de la factura y del paciente que muestra la ficha.
Imports DATConSQLServer

Public Class General

    Private Conexion As New ConexionSQLSERVER
    Private idEntFacturable As Integer = -1

    ''' <summary>La entidad no tiene configuración de factura: la ficha no aplica sus reglas.</summary>
    Public SinGestionFactura As Boolean = True
    ''' <summary>La entidad deja elegir el paciente de la factura (EntCnfFactura.Paciente).</summary>
    Public SeleccionarPaciente As Boolean
    ''' <summary>La entidad factura a cada paciente por separado (sistema de facturación real 1, por paciente).</summary>
    Public EsPacientePrivado As Boolean
    ''' <summary>La entidad tiene domicilio o banco predeterminado que cargar en la factura.</summary>
    Public DomicilioBancoEntidad As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal pidEntFacturable As Integer)
        idEntFacturable = pidEntFacturable
    End Sub

    Private Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        For i = 0 To valores.Length - 1
            Conexion.AgregarParametro("p" & i, valores(i))
        Next
        Return Conexion.CargarDataTable(sql, ConexionSQLSERVER.tipoConsulta.SQL, ConexionSQLSERVER.tipoAcceso.D)
    End Function

    ''' <summary>Lee la configuración de factura de la entidad y deja puestas las marcas de la ficha.</summary>
    Public Sub ComprobarGestionFacturas()
        Dim dt As DataTable = Consulta("SELECT EntCnfFactura.Paciente, ISNULL(TipSistemaFacturacion.idTipSistemaFacturacionReal, 0) AS SistemaReal " &
                                       "FROM EntCnfFactura LEFT OUTER JOIN TipSistemaFacturacion ON EntCnfFactura.idTipSistemaFacturacion = TipSistemaFacturacion.idTipSistemaFacturacion " &
                                       "WHERE EntCnfFactura.idEntFacturable = @p0", idEntFacturable)
        SinGestionFactura = dt.Rows.Count = 0
        SeleccionarPaciente = Not SinGestionFactura AndAlso CBool(dt.Rows(0)("Paciente"))
        EsPacientePrivado = Not SinGestionFactura AndAlso CInt(dt.Rows(0)("SistemaReal")) = 1
        DomicilioBancoEntidad = Consulta("SELECT idEntDomicilio FROM EntDomicilio WHERE idEntFacturable = @p0 AND Predeterminado = 1 " &
                                         "UNION SELECT idEntBanco FROM EntBanco WHERE idEntFacturable = @p1 AND Predeterminado = 1", idEntFacturable, idEntFacturable).Rows.Count > 0
    End Sub

    ''' <summary>Contabilizada, de paciente privado y banco de la factura (CONTABILIZADO, PACIENTEPRIVADO, IDBANCO).</summary>
    Public Function ObtenerInformacionFactura(ByVal idFaVenta As Integer) As DataTable
        Return Consulta("SELECT Contabilizado AS CONTABILIZADO, PacientePrivado AS PACIENTEPRIVADO, idBanco AS IDBANCO FROM FaVenta WHERE idFaVenta = @p0", idFaVenta)
    End Function

    ''' <summary>Nombre y apellidos del paciente, o "" si no hay.</summary>
    Public Function ObtenerInformacionPaciente(ByVal idPaciente As String) As String
        If Not IsNumeric(idPaciente) Then Return ""
        Dim dt As DataTable = Consulta("SELECT ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') FROM Paciente WHERE idPaciente = @p0", CInt(idPaciente))
        If dt.Rows.Count = 0 Then Return ""
        Return dt.Rows(0)(0).ToString.Trim
    End Function

    ''' <summary>Dónde aplica el IVA la entidad (idTipAplicacionIVA: 0 cabecera, 1 línea).</summary>
    Public Function ObtenerConfiguracionFactura() As DataTable
        Return Consulta("SELECT idTipAplicacionIVA FROM EntCnfFactura WHERE idEntFacturable = @p0", idEntFacturable)
    End Function

    Public Function ObtenerDescripcionDiaPago(ByVal idTipDiaPago As Object) As DataTable
        Return Consulta("SELECT DesTipDiaPago FROM TipDiaPago WHERE idTipDiaPago = @p0", CInt(idTipDiaPago))
    End Function

    ''' <summary>El IVA por defecto de la entidad (idTipIva de su anexo).</summary>
    Public Function ObtenerIvaEntFacturable() As DataTable
        Return Consulta("SELECT idTipIva FROM EntAnexo WHERE idEntFacturable = @p0 AND idTipIva IS NOT NULL", idEntFacturable)
    End Function

    Public Function ComprobarSiTieneCntFacturables() As Boolean
        Return Consulta("SELECT idRlEntCnt FROM RlEntCnt WHERE idEntFacturable = @p0", idEntFacturable).Rows.Count > 0
    End Function

    ''' <summary>El código postal del domicilio (tabla PacDomicilio o EntDomicilio).</summary>
    Public Function ObtenerCPDomicilio(ByVal tabla As String, ByVal idDomicilio As Integer) As String
        Dim dt As DataTable = Consulta("SELECT CP FROM " & tabla & " WHERE id" & tabla & " = @p0", idDomicilio)
        If dt.Rows.Count = 0 Then Return ""
        Return dt.Rows(0)("CP").ToString
    End Function

End Class
