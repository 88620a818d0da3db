Partial Public Class frmEtiquetas

    ''' <summary>
    ''' Casillas 3:1 a 8:3 de la hoja: lo mismo que btnEt11 a btnEt23 para la suya. La posición es
    ''' (fila - 1) * 3 + columna; con "Inicio" marcado fija la primera etiqueta, con "Fin" la última.
    ''' </summary>
    Private Sub btnEtCelda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEt31.Click, btnEt32.Click, btnEt33.Click, btnEt41.Click, btnEt42.Click, btnEt43.Click, btnEt51.Click, btnEt52.Click, btnEt53.Click, btnEt61.Click, btnEt62.Click, btnEt63.Click, btnEt71.Click, btnEt72.Click, btnEt73.Click, btnEt81.Click, btnEt82.Click, btnEt83.Click
        ' sender is always one of the cell buttons listed in Handles, so the cast holds.
        Dim boton As ComponentFactory.Krypton.Toolkit.KryptonButton = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton)
        ' Names follow btnEt plus a row digit and a column digit, so for btnEt52 index 5 gives row
        ' 5 and index 6 gives column 2.
        Dim fila As Integer = CInt(boton.Name.Substring(5, 1))
        Dim columna As Integer = CInt(boton.Name.Substring(6, 1))
        ' Cells are numbered row by row from 1 to 24, so btnEt52 gives (5 - 1) * 3 + 2 = 14.
        Dim pos As Integer = (fila - 1) * 3 + columna

        If RadioButton1.Checked = True Then
            Me.TxtIniEti.Text = fila & ":" & columna
            PosEti = pos
            boton.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            For Each otro In Celdas()
                ' Cells before the new start go back to Command style, and cells from the start
                ' onward keep their style.
                If otro.Key < pos Then otro.Value.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Next
            ' The start option is cleared, so this click fixes the start only once.
            Me.RadioButton1.Checked = False
        End If

        If RBFinEti.Checked = True Then
            Me.TxtFinEti.Text = fila & ":" & columna
            PosFinEti = pos
            boton.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
            For Each otro In Celdas()
                ' Cells after the new end go back to Command style.
                If otro.Key > pos Then otro.Value.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
            Next
        End If

        ' End mode stays selected after any click, so the click after choosing a start sets the
        ' end.
        Me.RBFinEti.Checked = True
    End Sub

    ''' <summary>Los 24 botones de la hoja por su posición.</summary>
    Private Function Celdas() As Dictionary(Of Integer, ComponentFactory.Krypton.Toolkit.KryptonButton)
        Dim lista As New Dictionary(Of Integer, ComponentFactory.Krypton.Toolkit.KryptonButton)
        For fila As Integer = 1 To 8
            For columna As Integer = 1 To 3
                ' The search also covers child containers and takes the first match for each name,
                ' with keys from the same formula as the click handler.
                lista.Add((fila - 1) * 3 + columna, CType(Me.Controls.Find("btnEt" & fila & columna, True)(0), ComponentFactory.Krypton.Toolkit.KryptonButton))
            Next
        Next
        Return lista
    End Function

End Class
