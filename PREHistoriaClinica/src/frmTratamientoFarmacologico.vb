' Holds the designer-managed part of a Windows form: it releases the form's component container on
' dispose, and declares the check boxes, text boxes, labels and PowerPacks rectangle shapes the
' form shows, plus three private fields.
Imports NEGFichas
Imports CLPDateTimePicker.DateTimePickerEx
Imports ComponentFactory.Krypton.Toolkit
Imports CLPComboBox.ComboBoxEx


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTratamientoFarmacologico
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, meaning Dispose was called
            ' explicitly; on the finalizer path other managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Dispose still runs even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these controls' events.
    ''' </summary>
    Friend WithEvents chkhistratamientofarmacologico_11 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkhistratamientofarmacologico_9 As CLPCheckBox.CheckBoxEx
    Friend WithEvents txthistratamientofarmacologico_16 As CLPTextBox.TextBoxEx
    Friend WithEvents txthistratamientofarmacologico_12 As CLPTextBox.TextBoxEx
    Friend WithEvents txthistratamientofarmacologico_10 As CLPTextBox.TextBoxEx
    Friend WithEvents txthistratamientofarmacologico_19 As CLPTextBox.TextBoxEx
    Friend WithEvents Label3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx201 As CLPLabel.LabelEx
    Friend WithEvents Label2 As CLPLabel.LabelEx
    Friend WithEvents Label1 As CLPLabel.LabelEx
    ''' <summary>
    ''' This container hosts the rectangle shapes drawn on the form.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape

    Private NegGeneral As NEGGeneral.General
    Private NEGHC As NEGHistoriaClinica.General
    Private pAccionARealizar As Integer
End Class
