''' <summary>
''' Holds one sales-invoice header as plain properties and writes it to SQL Server through two
''' stored procedures. The class computes nothing itself, so the caller must fill every property,
''' including derived amounts such as SubTotal, BaseImponible, IvaEuros and Total. Save sends all
''' the fields to usp_FaVenta_Insert, and Update sends the identical set to usp_FaVenta_Update. Each
''' call opens its own connection from the string supplied by NEGFichas.General, runs the procedure
''' once, and closes the connection before returning or rethrowing. The only state shared between
''' calls is the property fields.
''' </summary>
Public Class FaVenta

#Region " Propiedades "

    Private _id_fa_venta As Integer
    Public Property idFaVenta() As Integer
        Get
            Return _id_fa_venta
        End Get
        Set(ByVal Value As Integer)
            _id_fa_venta = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as NVarChar(50). Unlike _observaciones it starts as Nothing, and SqlClient treats a
    ''' Nothing parameter value as not supplied rather than as NULL.
    ''' </summary>
    Private _num_oficial As String
    Public Property NumOficial() As String
        Get
            Return _num_oficial
        End Get
        Set(ByVal Value As String)
            _num_oficial = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before saving: the default DateTime value lies outside the SmallDateTime range
    ''' the parameter uses, so the call would fail. Stored values are also rounded to the minute, so
    ''' seconds are lost.
    ''' </summary>
    Private _fecha As DateTime
    Public Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal Value As DateTime)
            _fecha = Value
        End Set
    End Property

    ''' <summary>
    ''' Passed through as an integer key; the class does not check that it refers to anything.
    ''' </summary>
    Private _id_ent_facturable As Integer
    Public Property idEntFacturable() As Integer
        Get
            Return _id_ent_facturable
        End Get
        Set(ByVal Value As Integer)
            _id_ent_facturable = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept alongside the copied address text below, but nothing here loads Direccion, Poblacion,
    ''' Provincia or CP from it, so the caller must keep the key and the text consistent.
    ''' </summary>
    Private _id_domicilio As Integer
    Public Property idDomicilio() As Integer
        Get
            Return _id_domicilio
        End Get
        Set(ByVal Value As Integer)
            _id_domicilio = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as NVarChar(200); text beyond the declared parameter size is not transmitted.
    ''' </summary>
    Private _direccion As String
    Public Property Direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal Value As String)
            _direccion = Value
        End Set
    End Property

    Private _poblacion As String
    Public Property Poblacion() As String
        Get
            Return _poblacion
        End Get
        Set(ByVal Value As String)
            _poblacion = Value
        End Set
    End Property

    Private _provincia As String
    Public Property Provincia() As String
        Get
            Return _provincia
        End Get
        Set(ByVal Value As String)
            _provincia = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as NVarChar(15), so a postal code is treated as text and any leading zeros are
    ''' preserved.
    ''' </summary>
    Private _cp As String
    Public Property CP() As String
        Get
            Return _cp
        End Get
        Set(ByVal Value As String)
            _cp = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored and sent as is; no numbering logic is applied in this class.
    ''' </summary>
    Private _id_cfg_contador As Integer
    Public Property idCfgContador() As Integer
        Get
            Return _id_cfg_contador
        End Get
        Set(ByVal Value As Integer)
            _id_cfg_contador = Value
        End Set
    End Property

    Private _id_tip_estado_fa_venta As Integer
    Public Property idTipEstadoFaVenta() As Integer
        Get
            Return _id_tip_estado_fa_venta
        End Get
        Set(ByVal Value As Integer)
            _id_tip_estado_fa_venta = Value
        End Set
    End Property

    Private _id_tip_forma_pago As Integer
    Public Property idTipFormaPago() As Integer
        Get
            Return _id_tip_forma_pago
        End Get
        Set(ByVal Value As Integer)
            _id_tip_forma_pago = Value
        End Set
    End Property

    Private _id_cn_pago As Integer
    Public Property idCnPago() As Integer
        Get
            Return _id_cn_pago
        End Get
        Set(ByVal Value As Integer)
            _id_cn_pago = Value
        End Set
    End Property

    ''' <summary>
    ''' All money fields are Double and are sent as SQL float without rounding. For example, a
    ''' subtotal of 0.1 + 0.2 reaches the database as 0.30000000000000004 unless the caller rounds
    ''' it first.
    ''' </summary>
    Private _sub_total As Double
    Public Property SubTotal() As Double
        Get
            Return _sub_total
        End Get
        Set(ByVal Value As Double)
            _sub_total = Value
        End Set
    End Property

    ''' <summary>
    ''' The percentage and its euro amount (_desc_eur) are separate fields, and neither is derived
    ''' from the other here. With a SubTotal of 200 and DescPor 10, the caller must also set DescEur
    ''' to 20 itself.
    ''' </summary>
    Private _desc_por As Double
    Public Property DescPor() As Double
        Get
            Return _desc_por
        End Get
        Set(ByVal Value As Double)
            _desc_por = Value
        End Set
    End Property

    Private _desc_eur As Double
    Public Property DescEur() As Double
        Get
            Return _desc_eur
        End Get
        Set(ByVal Value As Double)
            _desc_eur = Value
        End Set
    End Property

    ''' <summary>
    ''' Not calculated from SubTotal and the discounts; whatever value the caller sets is what gets
    ''' saved.
    ''' </summary>
    Private _base_imponible As Double
    Public Property BaseImponible() As Double
        Get
            Return _base_imponible
        End Get
        Set(ByVal Value As Double)
            _base_imponible = Value
        End Set
    End Property

    ''' <summary>
    ''' The tax type key and its amount (_iva_euros) travel separately; the class never applies a
    ''' rate to BaseImponible.
    ''' </summary>
    Private _id_tip_iva As Integer
    Public Property idTipIva() As Integer
        Get
            Return _id_tip_iva
        End Get
        Set(ByVal Value As Integer)
            _id_tip_iva = Value
        End Set
    End Property

    Private _iva_euros As Double
    Public Property IvaEuros() As Double
        Get
            Return _iva_euros
        End Get
        Set(ByVal Value As Double)
            _iva_euros = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the discount pair: a percentage with its matching euro amount, both supplied
    ''' by the caller.
    ''' </summary>
    Private _recarg_equiv_por As Double
    Public Property RecargEquivPor() As Double
        Get
            Return _recarg_equiv_por
        End Get
        Set(ByVal Value As Double)
            _recarg_equiv_por = Value
        End Set
    End Property

    Private _recarg_equiv_eur As Double
    Public Property RecargEquivEur() As Double
        Get
            Return _recarg_equiv_eur
        End Get
        Set(ByVal Value As Double)
            _recarg_equiv_eur = Value
        End Set
    End Property

    ''' <summary>
    ''' Percentage and euro amount pair, stored independently like the other surcharges.
    ''' </summary>
    Private _recarg_finan_por As Double
    Public Property RecargFinanPor() As Double
        Get
            Return _recarg_finan_por
        End Get
        Set(ByVal Value As Double)
            _recarg_finan_por = Value
        End Set
    End Property

    Private _recarg_finan_eur As Double
    Public Property RecargFinanEur() As Double
        Get
            Return _recarg_finan_eur
        End Get
        Set(ByVal Value As Double)
            _recarg_finan_eur = Value
        End Set
    End Property

    ''' <summary>
    ''' Final amount as set by the caller; it is not checked against the other amounts.
    ''' </summary>
    Private _total As Double
    Public Property Total() As Double
        Get
            Return _total
        End Get
        Set(ByVal Value As Double)
            _total = Value
        End Set
    End Property

    Private _id_tip_dia_pago As Integer
    Public Property idTipDiaPago() As Integer
        Get
            Return _id_tip_dia_pago
        End Get
        Set(ByVal Value As Integer)
            _id_tip_dia_pago = Value
        End Set
    End Property

    Private _observaciones As String = ""
    Public Property Observaciones() As String
        Get
            Return _observaciones
        End Get
        Set(ByVal Value As String)
            _observaciones = Value
        End Set
    End Property

    Private _id_banco As Integer
    Public Property idBanco() As Integer
        Get
            Return _id_banco
        End Get
        Set(ByVal Value As Integer)
            _id_banco = Value
        End Set
    End Property

    ''' <summary>
    ''' Another percentage and euro pair, with no calculation linking the two.
    ''' </summary>
    Private _desc_pro_pago_por As Double
    Public Property DescProPagoPor() As Double
        Get
            Return _desc_pro_pago_por
        End Get
        Set(ByVal Value As Double)
            _desc_pro_pago_por = Value
        End Set
    End Property

    Private _desc_pro_pago_eur As Double
    Public Property DescProPagoEur() As Double
        Get
            Return _desc_pro_pago_eur
        End Get
        Set(ByVal Value As Double)
            _desc_pro_pago_eur = Value
        End Set
    End Property

    Private _id_tip_i_r_p_f As Integer
    Public Property idTipIRPF() As Integer
        Get
            Return _id_tip_i_r_p_f
        End Get
        Set(ByVal Value As Integer)
            _id_tip_i_r_p_f = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount for the type in _id_tip_i_r_p_f; TotalSinRetencion is a separate caller-set figure
    ''' and is not derived from Total and this amount.
    ''' </summary>
    Private _i_r_p_f_eur As Double
    Public Property IRPFEur() As Double
        Get
            Return _i_r_p_f_eur
        End Get
        Set(ByVal Value As Double)
            _i_r_p_f_eur = Value
        End Set
    End Property

    Private _total_sin_retencion As Double
    Public Property TotalSinRetencion() As Double
        Get
            Return _total_sin_retencion
        End Get
        Set(ByVal Value As Double)
            _total_sin_retencion = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as a Bit parameter: True becomes 1 and False becomes 0.
    ''' </summary>
    Private _contabilizado As Boolean
    Public Property Contabilizado() As Boolean
        Get
            Return _contabilizado
        End Get
        Set(ByVal Value As Boolean)
            _contabilizado = Value
        End Set
    End Property

    Private _id_paciente As Integer
    Public Property idPaciente() As Integer
        Get
            Return _id_paciente
        End Get
        Set(ByVal Value As Integer)
            _id_paciente = Value
        End Set
    End Property

    ''' <summary>
    ''' Sent as a Bit alongside _id_paciente; the two are not checked against each other.
    ''' </summary>
    Private _pacienteprivado As Boolean
    Public Property PacientePrivado() As Boolean
        Get
            Return _pacienteprivado
        End Get
        Set(ByVal Value As Boolean)
            _pacienteprivado = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed read-only, so only code inside this class can change _found.
    ''' </summary>
    Private _found As Boolean
    Public ReadOnly Property Found() As Boolean
        Get
            Return _found
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Inserts the current field values via usp_FaVenta_Insert. The Integer row count from
    ''' ExecuteNonQuery is converted to Boolean, so 0 gives False and any other count gives True.
    ''' That includes -1, which SQL Server reports when the procedure suppresses row counts.
    ''' </summary>
    Public Function Save() As Boolean

        Dim _myFicGen As New NEGFichas.General
        ' A fresh connection per call; it is released in Finally whether or not the call succeeds.
        Dim cnn As New SqlClient.SqlConnection(_myFicGen.DevolverCadenaConexion)
        Dim cmd As New SqlClient.SqlCommand("usp_FaVenta_Insert", cnn)

        ' SqlClient binds stored-procedure parameters by name, so each name must match the
        ' procedure's parameter exactly; the order of the Add calls does not matter.
        cmd.Parameters.Add("@idFaVenta", SqlDbType.Int).Value = _id_fa_venta
        cmd.Parameters.Add("@NumOficial", SqlDbType.NVarChar, 50).Value = _num_oficial
        cmd.Parameters.Add("@Fecha", SqlDbType.SmallDateTime).Value = _fecha
        cmd.Parameters.Add("@idEntFacturable", SqlDbType.Int).Value = _id_ent_facturable
        cmd.Parameters.Add("@idDomicilio", SqlDbType.Int).Value = _id_domicilio
        cmd.Parameters.Add("@Direccion", SqlDbType.NVarChar, 200).Value = _direccion
        cmd.Parameters.Add("@Poblacion", SqlDbType.NVarChar, 200).Value = _poblacion
        cmd.Parameters.Add("@Provincia", SqlDbType.NVarChar, 50).Value = _provincia
        cmd.Parameters.Add("@CP", SqlDbType.NVarChar, 15).Value = _cp
        cmd.Parameters.Add("@idCfgContador", SqlDbType.Int).Value = _id_cfg_contador
        cmd.Parameters.Add("@idTipEstadoFaVenta", SqlDbType.Int).Value = _id_tip_estado_fa_venta
        cmd.Parameters.Add("@idTipFormaPago", SqlDbType.Int).Value = _id_tip_forma_pago
        cmd.Parameters.Add("@idCnPago", SqlDbType.Int).Value = _id_cn_pago
        cmd.Parameters.Add("@SubTotal", SqlDbType.Float).Value = _sub_total
        cmd.Parameters.Add("@DescPor", SqlDbType.Float).Value = _desc_por
        cmd.Parameters.Add("@DescEur", SqlDbType.Float).Value = _desc_eur
        cmd.Parameters.Add("@BaseImponible", SqlDbType.Float).Value = _base_imponible
        cmd.Parameters.Add("@idTipIva", SqlDbType.Int).Value = _id_tip_iva
        cmd.Parameters.Add("@IvaEuros", SqlDbType.Float).Value = _iva_euros
        cmd.Parameters.Add("@RecargEquivPor", SqlDbType.Float).Value = _recarg_equiv_por
        cmd.Parameters.Add("@RecargEquivEur", SqlDbType.Float).Value = _recarg_equiv_eur
        cmd.Parameters.Add("@RecargFinanPor", SqlDbType.Float).Value = _recarg_finan_por
        cmd.Parameters.Add("@RecargFinanEur", SqlDbType.Float).Value = _recarg_finan_eur
        cmd.Parameters.Add("@Total", SqlDbType.Float).Value = _total
        cmd.Parameters.Add("@idTipDiaPago", SqlDbType.Int).Value = _id_tip_dia_pago
        cmd.Parameters.Add("@Observaciones", SqlDbType.NVarChar, 4000).Value = _observaciones
        cmd.Parameters.Add("@idBanco", SqlDbType.Int).Value = _id_banco
        cmd.Parameters.Add("@DescProPagoPor", SqlDbType.Float).Value = _desc_pro_pago_por
        cmd.Parameters.Add("@DescProPagoEur", SqlDbType.Float).Value = _desc_pro_pago_eur
        cmd.Parameters.Add("@idTipIRPF", SqlDbType.Int).Value = _id_tip_i_r_p_f
        cmd.Parameters.Add("@IRPFEur", SqlDbType.Float).Value = _i_r_p_f_eur
        cmd.Parameters.Add("@TotalSinRetencion", SqlDbType.Float).Value = _total_sin_retencion
        cmd.Parameters.Add("@Contabilizado", SqlDbType.Bit).Value = _contabilizado
        cmd.Parameters.Add("@idPaciente", SqlDbType.Int).Value = _id_paciente
        cmd.Parameters.Add("@PacientePrivado", SqlDbType.Bit).Value = _pacienteprivado

        Try

            ' CommandType only has to be set before ExecuteNonQuery. Setting it after Open works
            ' because the command is not sent until execution.
            cnn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            Return cmd.ExecuteNonQuery()

        Catch ex As Exception

            ' A bare Throw rethrows the original exception with its stack trace intact, and the
            ' Finally block still runs first.
            Throw

        Finally

            ' Close is harmless even if Open failed, and the Dispose calls release the command and
            ' connection on every path.
            cnn.Close()
            cmd.Dispose()
            cnn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Sends the same 35 parameters as Save, but to usp_FaVenta_Update. A new column must be added
    ''' to both methods, or the two procedures will receive different sets.
    ''' </summary>
    Public Function Update() As Boolean

        Dim _myFicGen As New NEGFichas.General
        Dim cnn As New SqlClient.SqlConnection(_myFicGen.DevolverCadenaConexion)
        Dim cmd As New SqlClient.SqlCommand("usp_FaVenta_Update", cnn)

        cmd.Parameters.Add("@idFaVenta", SqlDbType.Int).Value = _id_fa_venta
        cmd.Parameters.Add("@NumOficial", SqlDbType.NVarChar, 50).Value = _num_oficial
        cmd.Parameters.Add("@Fecha", SqlDbType.SmallDateTime).Value = _fecha
        cmd.Parameters.Add("@idEntFacturable", SqlDbType.Int).Value = _id_ent_facturable
        cmd.Parameters.Add("@idDomicilio", SqlDbType.Int).Value = _id_domicilio
        cmd.Parameters.Add("@Direccion", SqlDbType.NVarChar, 200).Value = _direccion
        cmd.Parameters.Add("@Poblacion", SqlDbType.NVarChar, 200).Value = _poblacion
        cmd.Parameters.Add("@Provincia", SqlDbType.NVarChar, 50).Value = _provincia
        cmd.Parameters.Add("@CP", SqlDbType.NVarChar, 15).Value = _cp
        cmd.Parameters.Add("@idCfgContador", SqlDbType.Int).Value = _id_cfg_contador
        cmd.Parameters.Add("@idTipEstadoFaVenta", SqlDbType.Int).Value = _id_tip_estado_fa_venta
        cmd.Parameters.Add("@idTipFormaPago", SqlDbType.Int).Value = _id_tip_forma_pago
        cmd.Parameters.Add("@idCnPago", SqlDbType.Int).Value = _id_cn_pago
        cmd.Parameters.Add("@SubTotal", SqlDbType.Float).Value = _sub_total
        cmd.Parameters.Add("@DescPor", SqlDbType.Float).Value = _desc_por
        cmd.Parameters.Add("@DescEur", SqlDbType.Float).Value = _desc_eur
        cmd.Parameters.Add("@BaseImponible", SqlDbType.Float).Value = _base_imponible
        cmd.Parameters.Add("@idTipIva", SqlDbType.Int).Value = _id_tip_iva
        cmd.Parameters.Add("@IvaEuros", SqlDbType.Float).Value = _iva_euros
        cmd.Parameters.Add("@RecargEquivPor", SqlDbType.Float).Value = _recarg_equiv_por
        cmd.Parameters.Add("@RecargEquivEur", SqlDbType.Float).Value = _recarg_equiv_eur
        cmd.Parameters.Add("@RecargFinanPor", SqlDbType.Float).Value = _recarg_finan_por
        cmd.Parameters.Add("@RecargFinanEur", SqlDbType.Float).Value = _recarg_finan_eur
        cmd.Parameters.Add("@Total", SqlDbType.Float).Value = _total
        cmd.Parameters.Add("@idTipDiaPago", SqlDbType.Int).Value = _id_tip_dia_pago
        cmd.Parameters.Add("@Observaciones", SqlDbType.NVarChar, 4000).Value = _observaciones
        cmd.Parameters.Add("@idBanco", SqlDbType.Int).Value = _id_banco
        cmd.Parameters.Add("@DescProPagoPor", SqlDbType.Float).Value = _desc_pro_pago_por
        cmd.Parameters.Add("@DescProPagoEur", SqlDbType.Float).Value = _desc_pro_pago_eur
        cmd.Parameters.Add("@idTipIRPF", SqlDbType.Int).Value = _id_tip_i_r_p_f
        cmd.Parameters.Add("@IRPFEur", SqlDbType.Float).Value = _i_r_p_f_eur
        cmd.Parameters.Add("@TotalSinRetencion", SqlDbType.Float).Value = _total_sin_retencion
        cmd.Parameters.Add("@Contabilizado", SqlDbType.Bit).Value = _contabilizado
        cmd.Parameters.Add("@idPaciente", SqlDbType.Int).Value = _id_paciente
        cmd.Parameters.Add("@PacientePrivado", SqlDbType.Bit).Value = _pacienteprivado

        Try

            cnn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            ' Same conversion as in Save: returns False only when the procedure reports zero
            ' affected rows.
            Return cmd.ExecuteNonQuery()

        Catch ex As Exception

            Throw

        Finally

            ' Cleanup mirrors Save, so every Update call leaves no connection open.
            cnn.Close()
            cmd.Dispose()
            cnn.Dispose()

        End Try

    End Function

End Class
