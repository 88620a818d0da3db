' Loads and computes header data for one resident's clinical record and writes it into Windows
' Forms text boxes, storing a resident id and a child-record id passed to the constructor. Each
' public method builds SQL by concatenating one of those ids, runs it through the single NGSQL
' instance with access type Normal, and copies the first row into the controls it is given. The
' field DtDatosTabla is shared: each lookup overwrites it with its own result. Other methods only
' calculate (age, BMI band, daily total, end dates, weight difference) or return SQL text for
' grids; errors either raise a message box or become 0, "" or False.
Imports System.Data
Imports System.Windows.Forms

Public Class General

    ''' <summary>
    ''' Single data-access object for every select and update in the class; all calls pass
    ''' tipoAcceso.Normal.
    ''' </summary>
    Dim NGSQL As New NEGGeneralAdvGrid.SQL
    ''' <summary>
    ''' Compared against idresidente in most queries, but against idHistoriaClinica in
    ''' ObtenerUltimoPesoPaciente and DevolverCadenaSQLResAlimentacion, so callers must pass a value
    ''' that fits both uses.
    ''' </summary>
    Dim idResidenteSeleccionado As Integer
    ''' <summary>
    ''' Used as idHisTratamientoFarmacologico by the treatment methods and as idHisAnalitica by
    ''' DevolverCadenaSQLHisAnaliticaDet.
    ''' </summary>
    Dim idTablaHijaSeleccionado As Integer
    ''' <summary>
    ''' Shared result table that is replaced by each query method, so after a call it holds only
    ''' that method's rows.
    ''' </summary>
    Dim DtDatosTabla As New DataTable

#Region "CONSTRUCTOR"
    '*************************************************************************************************
    '   CONTRUCTOR DE LA CLASE.

    Public Sub New(ByVal pidResidente As Integer, ByVal pidTablaHija As Integer)

        Try
            ' The ids are set only here and are placed into every SQL string as bare numbers.
            idResidenteSeleccionado = pidResidente
            idTablaHijaSeleccionado = pidTablaHija
        Catch Exc As Exception
            MessageBox.Show(Exc.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

#Region "CABECERA RESIDENTES"
    '*************************************************************************************************
    '   Metodo ObtenerNombreApellidosResidente
    '   
    '   Devuelve el nombre y apellidos del residente.
    '   @return DataTable
    '*************************************************************************************************
    Private Function ObtenerNombreApellidosResidente() As DataTable
        Dim DtNombreApellidos As System.Data.DataTable
        ' No Try here, so any query error goes up to the caller's handler; CargarDatosResidente
        ' reads the three columns by position, so their order must stay the same.
        DtNombreApellidos = NGSQL.EjecutarSelect(" SELECT Nombre, Apellido1, Apellido2 " & _
                                                 "FROM   Residente  " & _
                                                 " WHERE idresidente=" & idResidenteSeleccionado & " ", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
        Return DtNombreApellidos
    End Function

    '*************************************************************************************************
    '   Metodo ObtenerFechaNacimientoResidente
    '   
    '   Devuelve fecha de nacimiento del residente.
    '   @return DataTable
    '*************************************************************************************************
    Private Function ObtenerFechaNacimientoResidente() As DataTable

        Dim DtFechaNacimiento As System.Data.DataTable
        Try
            ' SQL Server style 103 turns the date into a dd/mm/yyyy string, which
            ' CargarDatosResidente shows as is and later turns back into a Date for the age.
            DtFechaNacimiento = NGSQL.EjecutarSelect(" SELECT convert(char(10),fecha,103) AS Fecha   " & _
                                                 "FROM   ResNacimiento  " & _
                                                 "WHERE idresidente=" & idResidenteSeleccionado & " ", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)

        Catch exc As Exception
            MessageBox.Show(exc.Message, "ObtenerFechaNacimientoResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' If the query failed, the message has already been shown and the unassigned variable
        ' (Nothing) is returned.
        Return DtFechaNacimiento

    End Function

    '*************************************************************************************************
    '   Metodo ActualizarFechaNacimientoResidente
    '
    '            Actualiza la edad del residente.
    '   @parametro Edad:String
    '*************************************************************************************************
    Private Sub ActualizarFechaNacimientoResidente(ByVal Edad As String)

        Try
            ' An empty age skips the update; the value goes into the SQL unquoted, so it must be
            ' numeric text, as the integer from CalcularEdad is.
            If Edad <> "" Then
                NGSQL.EjecutarSQL("UPDATE ResNacimiento " & _
                                  "SET Edad=" & Edad & _
                                  " WHERE idResidente=" & idResidenteSeleccionado, NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, "ActualizarFechaNacimientoResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    '*************************************************************************************************
    '   Metodo CalcularEdad
    '
    '            Calcula la edad actual dado el dato de la fecha de nacimiento.
    '   @parametro fechaCumple:Date
    '*************************************************************************************************
    Public Function CalcularEdad(ByVal fechaCumple As Date) As Integer
        Dim anyo As Integer
        Try
            ' Subtracts the years and then takes one off if this year's birthday has not yet come,
            ' e.g. 84 years apart, birth month 8 day 15, today month 8 day 10 gives 83.
            anyo = DateTime.Now.Year - fechaCumple.Year
            If DateTime.Now.Month < fechaCumple.Month Then
                anyo -= 1
            ElseIf DateTime.Now.Month = fechaCumple.Month And DateTime.Now.Day < fechaCumple.Day Then
                anyo -= 1
            End If
            ' If an exception is caught, the message is shown and the function falls through to
            ' return the Integer default, 0.
            Return anyo
        Catch exc As Exception
            MessageBox.Show(exc.Message, "CalcularEdad", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function


    '*************************************************************************************************
    '   Metodo ObtenerInformacionResAnexo
    '   
    '   Devuelve el numero de la seguridad social y el numero de identificacion del residente.
    '   @return Datatable
    '*************************************************************************************************
    Private Function ObtenerInformacionResAnexo() As DataTable
        Dim DtResAnexo As DataTable
        ' The second column joins the identification number and its letter and has no alias, so
        ' readers must take it by position (index 1).
        DtResAnexo = NGSQL.EjecutarSelect(" SELECT    NumSegSocial, " & _
                                            "NumIdentificacion + '' + letraidentificacion " & _
                                            "FROM   ResAnexo  " & _
                                            " WHERE idresidente=" & idResidenteSeleccionado & " ", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
        Return DtResAnexo

    End Function
#End Region

#Region "OTROS METODOS"
    '*************************************************************************************************
    '   Metodo ObtenerIndiceMasaCorporal
    '
    '            Obtiene el valor del indice de masa corporal.
    '   @parametro pPeso:Double
    '   @parametro pTalla:Double
    '   @return Double
    '*************************************************************************************************
    Private Function ObtenerIndiceMasaCorporal(ByVal pPeso As Double, ByVal pTalla As Double) As Double
        Dim resultado As Double
        Try
            ' A weight or height of zero gives 0; otherwise the weight is divided by the height
            ' squared, e.g. 70 and 1.75 give 70 / 3.0625 ≈ 22.86.
            If pPeso = 0 Then
                resultado = 0
            Else
                If pTalla = 0 Then
                    resultado = 0
                End If
                If pTalla <> 0 Then
                    resultado = pPeso / (pTalla * pTalla)
                End If
            End If
            Return resultado
        Catch exc As Exception
            ' Any exception gives 0, which ResultadoMasaCorporal places in the lowest band.
            Return 0
        End Try
    End Function

    '*************************************************************************************************
    '   Metodo actualizarFechaRefTratamientoFarmacologico
    '
    '            Actualiza la fecha de referencia del tratamiento farmacologico.
    '*************************************************************************************************
    Public Sub actualizarFechaRefTratamientoFarmacologico(ByVal pFechaReferencia As String)
        ' Single quotes in the date text are doubled before it is wrapped in quotes; only the
        ' treatment row for idTablaHijaSeleccionado is updated.
        NGSQL.EjecutarSQL(" UPDATE  histratamientofarmacologico SET   fecreferencia ='" & Replace(pFechaReferencia, "'", "''") & "' " & _
                          " WHERE (idhistratamientofarmacologico = " & idTablaHijaSeleccionado & ")", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
    End Sub
#End Region

#Region "METODOS DE USO PUBLICO"
    '*************************************************************************************************
    '   Metodo CargarDatosResidente
    '   
    '   Carga los datos del residente.
    '*************************************************************************************************
    Sub CargarDatosResidente(ByVal ptxtSS As System.Windows.Forms.TextBox, _
                             ByVal ptxtDNI As System.Windows.Forms.TextBox, _
                             ByVal ptxtNombre As System.Windows.Forms.TextBox, _
                             ByVal ptxtApellido1 As System.Windows.Forms.TextBox, _
                             ByVal ptxtApellido2 As System.Windows.Forms.TextBox, _
                             ByVal ptxtFecNac As System.Windows.Forms.TextBox, _
                             ByVal ptxtEdad As System.Windows.Forms.TextBox)
        Try

            ' The identity fields are filled only when exactly one ResAnexo row exists; with zero
            ' or several rows both boxes keep their previous text.
            DtDatosTabla = ObtenerInformacionResAnexo()
            If DtDatosTabla.Rows.Count = 1 Then

                ' A non-empty value is copied; an empty or DBNull value (DBNull.ToString is empty)
                ' becomes " - " in the checks below.
                If DtDatosTabla.Rows(0).Item(0).ToString <> "" Then
                    ptxtSS.Text = DtDatosTabla.Rows(0).Item(0).ToString
                End If
                If DtDatosTabla.Rows(0).Item(1).ToString <> "" Then
                    ptxtDNI.Text = DtDatosTabla.Rows(0).Item(1).ToString
                End If
                If DtDatosTabla.Rows(0).Item(0).ToString = "" Then
                    ptxtSS.Text = " - "
                End If
                If DtDatosTabla.Rows(0).Item(1).ToString = "" Then
                    ptxtDNI.Text = " - "
                End If

            End If
            ' Clears the columns of the current table before the field is pointed at the next
            ' query's result.
            DtDatosTabla.Columns.Clear()
            DtDatosTabla = ObtenerNombreApellidosResidente()
            ' As above, exactly one resident row is needed, otherwise the three name boxes stay
            ' unchanged.
            If DtDatosTabla.Rows.Count = 1 Then
                ptxtNombre.Text = DtDatosTabla.Rows(0).Item(0).ToString
                ptxtApellido1.Text = DtDatosTabla.Rows(0).Item(1).ToString
                ptxtApellido2.Text = DtDatosTabla.Rows(0).Item(2).ToString
            End If

            Dim DtNacimiento As New DataTable
            DtNacimiento = ObtenerFechaNacimientoResidente()
            ' Only the first birth row is used; the date box is set even when empty, but age is
            ' computed and stored only for a non-empty date.
            If DtNacimiento.Rows.Count > 0 Then
                ptxtFecNac.Text = DtNacimiento.Rows(0).Item(0).ToString
                If DtNacimiento.Rows(0).Item(0).ToString <> "" Then
                    ' The dd/mm/yyyy text is turned into a Date by VB's implicit conversion with
                    ' the current culture; the Integer age goes back as text and is then written
                    ' to ResNacimiento.Edad, so every load also updates the database.
                    ptxtEdad.Text = CalcularEdad(DtNacimiento.Rows(0).Item(0))
                    ActualizarFechaNacimientoResidente(ptxtEdad.Text)
                End If
            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message, "CargarDatosResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    '*************************************************************************************************
    '   Metodo ObtenerHabitacionResidente
    '       Devuelve la referencia de la habitacion en la que se encuentra el residente
    '       @parametro ptxtHabitacion:TextBox.
    '*************************************************************************************************
    Sub ObtenerHabitacionResidente(ByVal ptxtHabitacion As System.Windows.Forms.TextBox)
        Try
            ' " - " stays as the value when the resident has no place assigned or the query fails.
            ptxtHabitacion.Text = " - "
            DtDatosTabla = NGSQL.EjecutarSelect(" SELECT     " & _
                                                "ISNULL(CfgPlaHabitacionPlaza.Descripcion,''), " & _
                                                "   ISNULL(CfgPlanta.Descripcion,''),  " & _
                                                "   ISNULL(CfgPlaHabitacion.Descripcion,'') " & _
                                                "FROM      CfgPlaHabitacionPlaza  " & _
                                                "   INNER JOIN CfgPlaHabitacion ON CfgPlaHabitacionPlaza.idCfgPlaHabitacion = CfgPlaHabitacion.idCfgPlaHabitacion  " & _
                                                "   INNER JOIN CfgPlanta ON CfgPlaHabitacion.idCfgPlanta = CfgPlanta.idCfgPlanta " & _
                                                " WHERE(CfgPlaHabitacionPlaza.idResidente = " & idResidenteSeleccionado & ")", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
            If DtDatosTabla.Rows.Count > 0 Then
                ' Shows the first column, the place description, followed by a period, e.g. "12B"
                ' becomes "12B.".
                ptxtHabitacion.Text = DtDatosTabla.Rows(0).Item(0).ToString & "."
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, "ObtenerHabitacionResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    '*************************************************************************************************
    '   Metodo ObtenerSexoResidente
    '       Devuelve el sexo del residente
    '       Propiedades:
    '           - Tipo:String.
    '           - Control:TextBox.
    '*************************************************************************************************
    Sub ObtenerSexoResidente(ByVal ptxtSexo As System.Windows.Forms.TextBox)
        Try
            ptxtSexo.Text = " - "
            ' The CASE maps HOMBRE to H and MUJER to M; any other description, including NULL from
            ' the left join when no sex type is linked, gives '-'. The tab characters are only
            ' whitespace in the SQL.
            DtDatosTabla = NGSQL.EjecutarSelect("SELECT      " & vbTab & _
                                                "case TipSexo.DesTipSexo " & vbTab & _
                                                vbTab & "WHEN 'HOMBRE' THEN 'H' " & vbTab & _
                                                vbTab & "WHEN 'MUJER'  THEN 'M' " & vbTab & _
                                                vbTab & "ELSE '-' " & vbTab & _
                                                "End as Sexo " & _
                                                "FROM          " & vbTab & "ResAnexo " & _
                                                "LEFT OUTER JOIN         TipSexo " & _
                                                "ON ResAnexo.idTipSexo = TipSexo.idTipSexo " & _
                                                "WHERE      " & vbTab & "(ResAnexo.idResidente = " & idResidenteSeleccionado & ") ", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
            ' Takes the first row; with no ResAnexo row the default " - " stays.
            If DtDatosTabla.Rows.Count > 0 Then
                ptxtSexo.Text = DtDatosTabla.Rows(0).Item(0).ToString
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, "DevolverSexoResidente", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    '*************************************************************************************************
    '   Metodo ObtenerFechaDeIngreso
    '   
    '   Devuelve la fecha de ingreso del residente
    '   Propiedades:
    '       - Tipo:String
    '       - Control:Textbox.
    '*************************************************************************************************
    Sub ObtenerFechaDeIngreso(ByVal txtFecha As System.Windows.Forms.TextBox)

        Try
            ' Style 103 returns the admission date as dd/mm/yyyy text under the alias Fecha.
            DtDatosTabla = NGSQL.EjecutarSelect(" SELECT convert(char(10),fecha,103) AS Fecha  " & _
                                                "FROM  resanexo " & _
                                                " WHERE (idresidente= " & idResidenteSeleccionado & ")", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
            If DtDatosTabla.Rows.Count > 0 Then
                ' The lookup by "fecha" finds the column aliased Fecha because DataRow name lookup
                ' ignores case when there is no exact match; a NULL date or no row leaves the box
                ' unchanged.
                If DtDatosTabla.Rows(0).Item("fecha") IsNot DBNull.Value Then
                    txtFecha.Text = DtDatosTabla.Rows(0).Item("fecha").ToString
                End If
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, "ObtenerFechaDeIngreso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    '*************************************************************************************************
    '   Metodo CompararFechas
    '   
    '   Comprueba si la fecha de inicio y la fecha de referencia son iguales.
    '   @return:True/False
    '   @return:Boolean
    '*************************************************************************************************
    Public Function CompararFechasTratamientoFarmacologico() As Boolean
        Dim resultado As Boolean = False
        Try
            ' COUNT(*) is 1 only if the treatment row exists and both dates are equal; a NULL in
            ' either date fails the equality, giving 0.
            DtDatosTabla = NGSQL.EjecutarSelect(" SELECT  COUNT(*)  " & _
                                          " FROM HisTratamientoFarmacologico " & _
                                          " WHERE          " & _
                                          " (FecInicio = FecReferencia) AND      " & _
                                          " (idHisTratamientoFarmacologico = " & idTablaHijaSeleccionado & ") ", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)

            ' The count comes back as a single row, so comparing its text with "1" decides the
            ' result; any error gives False.
            If DtDatosTabla.Rows(0).Item(0).ToString = "1" Then
                resultado = True
            End If
            Return resultado
        Catch exc As Exception
            Return False
        End Try
    End Function


    '*************************************************************************************************
    '   Metodo calcularConsumoDiario
    '   
    '   Calcula el consumo diario.
    '   @return:total consumo diario
    '   @return: Double
    '*************************************************************************************************
    Public Function CalcularConsumoDiario(ByVal pCntDesayuno As Double, ByVal pCntComida As Double, _
                                          ByVal pCntMerienda As Double, ByVal pCntCena As Double, ByVal pCntAlAcostar As Double) As Double
        Try
            ' Adds the five per-intake quantities, e.g. 1 + 0.5 + 0 + 1 + 0.5 = 3.
            Return pCntDesayuno + pCntComida + pCntMerienda + pCntCena + pCntAlAcostar
        Catch exc As Exception
            Return 0
        End Try
    End Function

    '*************************************************************************************************
    '   Metodo CalcularFechaFinPrevista
    '       Calcula la fecha fin prevista -> cantidad sobrantes / cantidad total por dia x periodo de fecha
    '   @parametro pNumUnidades:Double
    '   @parametro pNumTotalDia:Double
    '   @parametro pCantidadPeriodo:Double
    '   @parametro pFechaInicio:String
    '   @Return String
    '*************************************************************************************************
    Public Function CalcularFechaFinPrevista(ByVal pNumUnidades As Double, ByVal pNumTotalDia As Double, _
                                             ByVal pCantidadPeriodo As Double, ByVal pFechaInicio As String) As String
        Dim resultado As String
        Dim numEnteros As Double
        Try
            ' Days to add = units / daily total × period, e.g. 30 / 2 × 1 = 15; a daily total of 0
            ' leaves the count at 0, so the start date itself is returned.
            If pNumTotalDia <> 0 Then
                numEnteros = (pNumUnidades / pNumTotalDia) * pCantidadPeriodo
            End If

            ' Only a count of exactly -1 skips the date step, and then Nothing is returned.
            If numEnteros <> -1 Then
                ' The start date string is converted using the current culture; if it cannot be
                ' parsed, DateAdd throws and the handler returns "".
                resultado = DateAdd("d", numEnteros, pFechaInicio)
            End If

            Return resultado

        Catch exc As Exception
            Return ""
        End Try

    End Function

    '*************************************************************************************************
    '   Metodo actualizarTotalDiaTratamiento
    '
    '            Actualiza el campo total dia en la tabla tratamiento farmacologico.
    '*************************************************************************************************
    Public Sub ActualizarTotalDiaTratamiento(ByVal pTotalDia As Double)
        Try
            ' The decimal comma of a comma-culture ToString is replaced by a point so SQL reads
            ' the value as a number, e.g. 2,5 becomes 2.5.
            NGSQL.EjecutarSQL(" UPDATE HISTRATAMIENTOFARMACOLOGICO " & _
            "  SET TOTALDIA=" & Replace(pTotalDia.ToString, ",", ".") & "  WHERE idHisTratamientoFarmacologico=" & idTablaHijaSeleccionado & " ", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)
        Catch exc As Exception
            MessageBox.Show(exc.Message, "ActualizarTotalDiaTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    '*************************************************************************************************
    '   Metodo CalcularFechaFinVisado
    '       Calcula la fecha fin prevista -> cantidad sobrantes / cantidad total por dia x periodo de fecha
    '   @parametro pNumUnidades:Double
    '   @parametro pNumTotalDia:Double
    '   @parametro pCantidadPeriodo:Double
    '   @parametro pFechaInicio:String
    '   @Return String
    '*************************************************************************************************
    Public Function CalcularFechaFinVisado(ByVal pNumUnidades As Double, ByVal pNumTotalDia As Double, _
                                             ByVal pCantidadPeriodo As Double, ByVal pFechaInicio As String) As String
        Dim resultado As String
        ' Integer, so the day count is rounded on assignment using VB's banker's rounding, e.g. 10
        ' / 4 × 1 = 2.5 becomes 2.
        Dim numEnteros As Integer
        Try
            ' An empty start date skips everything and the function ends returning Nothing.
            If pFechaInicio <> "" Then
                If pNumUnidades <> 0 Then
                    ' Zero units leave the count at 0 (start date returned); a daily total of 0
                    ' with units gives infinity, whose Integer conversion throws and ends in "".
                    numEnteros = (pNumUnidades / pNumTotalDia) * pCantidadPeriodo
                End If

                resultado = DateAdd("d", numEnteros, pFechaInicio)
                Return resultado
            End If
        Catch exc As Exception
            Return ""
        End Try

    End Function

    '*************************************************************************************************
    '   Metodo ObtenerUltimoPesoPaciente
    '
    '            Obtiene el último peso introducido para el residente.
    '*************************************************************************************************
    Function ObtenerUltimoPesoPaciente(ByVal pNumRowGrid As Integer) As String

        Dim resultado As String
        Dim pesoFirme As Double = 0
        Try

            ' Weights come newest first, ordered by descending id.
            DtDatosTabla = NGSQL.EjecutarSelect(" SELECT Peso " & _
                                                " FROM HisControlPesoTalla " & _
                                                " WHERE(idHistoriaClinica = " & idResidenteSeleccionado & ") " & _
                                                " ORDER BY idHisControlPesoTalla DESC", NEGGeneralAdvGrid.Grid.tipoAcceso.Normal)

            ' With no rows, Rows(0) throws and "" is returned; a NULL newest weight or a grid row
            ' count of 1 or less returns "0".
            If DtDatosTabla.Rows(0).Item(0) IsNot DBNull.Value Then
                If pNumRowGrid > 1 Then
                    ' Index 1 is the second newest weight, e.g. 71 then 69.5 stored gives "69.5";
                    ' a NULL there fails the Double conversion and returns "".
                    pesoFirme = DtDatosTabla.Rows(1).Item(0)
                End If

            End If

            resultado = pesoFirme.ToString
            Return resultado

        Catch exc As Exception
            Return ""
        End Try
    End Function

    '*************************************************************************************************
    '   Metodo ObtenerEvolucionPeso
    '   
    '       Obtiene la evolucion del ultimo peso introducido para el residente.
    '       @parametro
    '               (0):Primer Peso
    '               (1):pesos siguientes
    '   @return:String
    '*************************************************************************************************
    Function ObtenerEvolucionPeso(ByVal pOrigen As Integer, _
                                  ByVal pPeso As Double, _
                                  ByVal pPesoAnterior As Double, _
                                  ByVal pPesoNuevo As Double) As String

        Dim resultado As Double
        Dim PesoFirme As Double
        Try

            ' Origin 0 subtracts pPeso and origin 1 subtracts pPesoNuevo from the previous weight,
            ' e.g. 72.5 − 70 = "2.5"; any other origin returns "0".
            If pOrigen = 0 Then
                resultado = pPesoAnterior - pPeso
            End If
            If pOrigen = 1 Then
                resultado = pPesoAnterior - pPesoNuevo
            End If

            Return resultado.ToString

        Catch exc As Exception
            Return ""
        End Try
    End Function

    '*************************************************************************************************
    '   Metodo DevolverCadenaSQLResAlimentacion
    '   
    '       Devuelve la sentencia sql correspondiente al grid Alimentacion.
    '   @Return String
    '*************************************************************************************************
    Function DevolverCadenaSQLResAlimentacion() As String
        Dim DvCadenaSQL As String
        ' Only builds the grid query; the right join keeps the clinical-record row even when there
        ' is no diet row, whose columns then come back NULL.
        DvCadenaSQL = " SELECT        HistoriaClinica.idResidente, " & _
                        "       ResAlimentacion.idTipVarPlato, " & _
                        "       TipVarPlato.DesTipVarPlato AS Variacion, " & _
                        "      ResAlimentacion.idTipPresenPlato, " & _
                        "       TipPresenPlato.DesTipPresenPlato as Presentacion " & _
                        "FROM                ResAlimentacion LEFT OUTER JOIN " & _
                        "TipPresenPlato ON       ResAlimentacion.idTipPresenPlato = TipPresenPlato.idTipPresenPlato LEFT OUTER JOIN " & _
                        "TipVarPlato ON       ResAlimentacion.idTipVarPlato = TipVarPlato.idTipVarPlato RIGHT OUTER JOIN " & _
                        "HistoriaClinica ON       ResAlimentacion.idResidente = HistoriaClinica.idResidente " & _
                        "WHERE        (HistoriaClinica.idHistoriaclinica=" & idResidenteSeleccionado & ")"

        Return DvCadenaSQL
    End Function

    '*************************************************************************************************
    '   Metodo DevolverCadenaSQLHisAnaliticaDet
    '   
    '           Devuelve la sentencia sql correspondiente al grid HisAnaliticaDet.
    '           @return String
    '*************************************************************************************************
    Function DevolverCadenaSQLHisAnaliticaDet() As String
        Dim DvCadenaSQL As String
        ' Returns all detail columns of the analysis for idTablaHijaSeleccionado, plus each
        ' element's description and its Minimo/Maximo range from the element type table.
        DvCadenaSQL = " SELECT        HisAnaliticaDet.*, " & _
                    "   TipElementoAnalisis.desTipElementoAnalisis, " & _
                    "   TipElementoAnalisis.Minimo, " & _
                    "   TipElementoAnalisis.Maximo  " & _
                    "FROM      HisAnaliticaDet LEFT OUTER JOIN  " & _
                    "   TipElementoAnalisis ON HisAnaliticaDet.idTipElementoAnalisis =  " & _
                    "   TipElementoAnalisis.idTipElementoAnalisis  " & _
                    "WHERE      " & vbTab & "(HisAnaliticaDet.idHisAnalitica = " & idTablaHijaSeleccionado & ")"

        Return DvCadenaSQL
    End Function

    '*************************************************************************************************
    '   Metodo ResultadoMasaCorporal
    '       Devuelve la descripcion del valor obtenido despues de aplicar la formula del indice de masa
    '       corporal.
    '   @parametro pPeso:Double
    '   @parametro pTalla:Double
    '   @parametro pControlTXT:Textbox
    '   @Return String
    '*************************************************************************************************
    Public Function ResultadoMasaCorporal(ByVal pPeso As Double, ByVal pTalla As Double, _
                                          ByVal pControlTXT As System.Windows.Forms.TextBox) As String
        Dim valorIMC As Double

        Try

            valorIMC = ObtenerIndiceMasaCorporal(pPeso, pTalla)
            ' The box shows the index with two decimals, e.g. 22.857 as 22.86, using the current
            ' culture's separators.
            pControlTXT.Text = Format(valorIMC, "#,##,0.00")

            ' Ranges are inclusive and the first match wins, so boundary values fall in the lower
            ' band: 18 gives BAJO PESO and 25 gives PESO NORMAL; a 0 index from zero inputs gives
            ' CRITERIO DE INGRESO.
            Select Case valorIMC
                Case Is < 16
                    Return "CRITERIO DE INGRESO"
                Case 16 To 17
                    Return "INFRAPESO"
                Case 17 To 18
                    Return "BAJO PESO"
                Case 18 To 25
                    Return "PESO NORMAL (SALUDABLE)"
                Case 25 To 30
                    Return "SOBREPESO (OBESIDAD DE GRADO I)"
                Case 30 To 35
                    Return "SOBREPESO CRÓNICO (OBESIDAD DE GRADO II)"
                Case 35 To 40
                    Return "OBESIDAD PREMÓRBIDA (OBESIDAD DE GRADO III)"
                Case 40 To 45
                    Return "OBESIDAD MÓRBIDA (OBESIDAD DE GRADO IV)"
                ' Exactly 45 has already matched 40 To 45, so this band takes only values above
                ' 45.
                Case Is > 45
                    Return "OBESIDAD HIPERMÓRBIDA (OBESIDAD DE GRADO V)"
            End Select

        Catch exc As Exception
            ' Any error in the calculation or while writing the text box returns an empty
            ' description.
            Return ""
        End Try
    End Function

#End Region

End Class
