Imports System.Windows.Forms
Imports NEGGeneral.General
''' <summary>
''' Base de Cobros, CobrosResidente y Pagos: importe y fecha de vencimiento de cada periodo de la
''' condición de pago, banco propio de la empresa y registro de las cabeceras tratadas.
''' </summary>
Public Class GestionFacturas

    Private negGestion As New NEGFichas.General

    Public Sub New()
    End Sub

    'Importe del periodo: el porcentaje del total de la factura, redondeado a céntimos
    Protected Function CalcularImportePago(ByVal pTotal As Double, ByVal pPorcentaje As Double) As Double
        Return Math.Round(pTotal * pPorcentaje / 100, 2)
    End Function

    'Fecha de la factura más el periodo (TipPeriodo: 1 días, 2 meses), llevada al siguiente día de pago (TipDiaPago.Dia)
    Protected Function CalcularFechaVencimiento(ByVal pFecha As Date, ByVal pPeriodo As Double, ByVal pidTipPeriodo As Integer, ByVal pidTipDiaPago As Integer) As Date
        Dim fecha As Date = pFecha
        Dim dt As DataTable
        Try
            If pidTipPeriodo = 2 Then
                fecha = fecha.AddMonths(CInt(pPeriodo))
            Else
                fecha = fecha.AddDays(pPeriodo)
            End If
            dt = negGestion.EjecutarSelect("SELECT Dia FROM TipDiaPago WHERE idTipDiaPago = " & pidTipDiaPago, tipoAcceso.ModoConectado)
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("Dia")) AndAlso CInt(dt.Rows(0)("Dia")) > 0 Then
                Dim dia As Integer = CInt(dt.Rows(0)("Dia"))
                If fecha.Day > dia Then fecha = fecha.AddMonths(1)
                fecha = New Date(fecha.Year, fecha.Month, Math.Min(dia, Date.DaysInMonth(fecha.Year, fecha.Month)))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CalcularFechaVencimiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Return fecha
    End Function

    'Banco predeterminado de la empresa (EmpBanco); -1 si no tiene
    Protected Function BancoPropio() As Integer
        Dim dt As DataTable
        Try
            dt = negGestion.EjecutarSelect("SELECT idEmpBanco FROM EmpBanco WHERE Predeterminado = 1", tipoAcceso.ModoConectado)
            If dt.Rows.Count > 0 Then Return CInt(dt.Rows(0)(0))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BancoPropio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Return -1
    End Function

    'Añade el id a la lista separada por comas (el llamador quita la última)
    Protected Sub RegistroidCabecerasInsertadas(ByVal pid As Integer, ByRef pLista As String)
        pLista = pLista & pid & ","
    End Sub

End Class
