Public Class FaVentaLin

#Region " Propiedades "

    Private _id_fa_venta_lin As Integer
    Public Property idFaVentaLin() As Integer
        Get
            Return _id_fa_venta_lin
        End Get
        Set(ByVal Value As Integer)
            _id_fa_venta_lin = Value
        End Set
    End Property

    ''' <summary>
    ''' Links the line to its header; nothing here checks that such a header exists.
    ''' </summary>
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
    ''' Sent as given; the class does not renumber lines or detect duplicate positions.
    ''' </summary>
    Private _orden As Integer
    Public Property Orden() As Integer
        Get
            Return _orden
        End Get
        Set(ByVal Value As Integer)
            _orden = Value
        End Set
    End Property

    Private _id_cnt_facturable As Integer
    Public Property idCntFacturable() As Integer
        Get
            Return _id_cnt_facturable
        End Get
        Set(ByVal Value As Integer)
            _id_cnt_facturable = Value
        End Set
    End Property

    Private _des_linea As String
    Public Property DesLinea() As String
        Get
            Return _des_linea
        End Get
        Set(ByVal Value As String)
            _des_linea = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer, so a line can only hold whole quantities.
    ''' </summary>
    Private _cantidad As Integer
    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal Value As Integer)
            _cantidad = Value
        End Set
    End Property

    ''' <summary>
    ''' Subtotal is not derived from this price. For Cantidad 3 and PreUni 2.5, the caller must set
    ''' Subtotal to 7.5 itself.
    ''' </summary>
    Private _pre_uni As Double
    Public Property PreUni() As Double
        Get
            Return _pre_uni
        End Get
        Set(ByVal Value As Double)
            _pre_uni = Value
        End Set
    End Property

    Private _subtotal As Double
    Public Property Subtotal() As Double
        Get
            Return _subtotal
        End Get
        Set(ByVal Value As Double)
            _subtotal = Value
        End Set
    End Property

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

    Private _id_tip_iva As Integer
    Public Property idTipIva() As Integer
        Get
            Return _id_tip_iva
        End Get
        Set(ByVal Value As Integer)
            _id_tip_iva = Value
        End Set
    End Property

    ''' <summary>
    ''' The tax amount for the type in _id_tip_iva, supplied by the caller and never computed here.
    ''' </summary>
    Private _i_v_a_euros As Double
    Public Property IVAEuros() As Double
        Get
            Return _i_v_a_euros
        End Get
        Set(ByVal Value As Double)
            _i_v_a_euros = Value
        End Set
    End Property

    Private _total As Double
    Public Property Total() As Double
        Get
            Return _total
        End Get
        Set(ByVal Value As Double)
            _total = Value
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

    Private _id_tip_estado_fa_venta_lin As Integer
    Public Property idTipEstadoFaVentaLin() As Integer
        Get
            Return _id_tip_estado_fa_venta_lin
        End Get
        Set(ByVal Value As Integer)
            _id_tip_estado_fa_venta_lin = Value
        End Set
    End Property

    Private _found As Boolean
    Public ReadOnly Property Found() As Boolean
        Get
            Return _found
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Returns the affected-row count converted to Boolean: 0 gives False, and any other count,
    ''' including -1, gives True.
    ''' </summary>
    Public Function Save() As Boolean

        Dim _myFicGen As New NEGFichas.General
        Dim cnn As New SqlClient.SqlConnection(_myFicGen.DevolverCadenaConexion)
        Dim cmd As New SqlClient.SqlCommand("usp_FaVentaLin_Insert", cnn)

        cmd.Parameters.Add("@idFaVentaLin", SqlDbType.Int).Value = _id_fa_venta_lin
        cmd.Parameters.Add("@idFaVenta", SqlDbType.Int).Value = _id_fa_venta
        cmd.Parameters.Add("@Orden", SqlDbType.Int).Value = _orden
        cmd.Parameters.Add("@idCntFacturable", SqlDbType.Int).Value = _id_cnt_facturable
        ' Declared as NVarChar(4000), so only the first 4000 characters of a longer description
        ' are transmitted.
        cmd.Parameters.Add("@DesLinea", SqlDbType.NVarChar, 4000).Value = _des_linea
        cmd.Parameters.Add("@Cantidad", SqlDbType.Int).Value = _cantidad
        cmd.Parameters.Add("@PreUni", SqlDbType.Float).Value = _pre_uni
        cmd.Parameters.Add("@Subtotal", SqlDbType.Float).Value = _subtotal
        cmd.Parameters.Add("@DescPor", SqlDbType.Float).Value = _desc_por
        cmd.Parameters.Add("@DescEur", SqlDbType.Float).Value = _desc_eur
        cmd.Parameters.Add("@idTipIva", SqlDbType.Int).Value = _id_tip_iva
        cmd.Parameters.Add("@IVAEuros", SqlDbType.Float).Value = _i_v_a_euros
        cmd.Parameters.Add("@Total", SqlDbType.Float).Value = _total
        cmd.Parameters.Add("@Observaciones", SqlDbType.NVarChar, 4000).Value = _observaciones
        cmd.Parameters.Add("@idTipEstadoFaVentaLin", SqlDbType.Int).Value = _id_tip_estado_fa_venta_lin

        Try

            cnn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            Return cmd.ExecuteNonQuery()

        Catch ex As Exception

            ' Rethrows the original exception; the connection is still closed by Finally.
            Throw

        Finally

            ' Runs on both success and failure, so no connection outlives the call.
            cnn.Close()
            cmd.Dispose()
            cnn.Dispose()

        End Try

    End Function

End Class
