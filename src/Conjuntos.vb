<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Conjuntos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes VB wrap this field in a property, so any method with a Handles clause on it
    ''' receives its events, and assigning a different ComboBox moves those handlers from the old
    ''' instance to the new one.
    ''' </summary>
    Friend WithEvents cmbinteres As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Friend, as on every control field here, lets other code in the same assembly read or change
    ''' this text box directly.
    ''' </summary>
    Friend WithEvents txtmaxpor As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblrecibospend As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Choosing a ToolStripMenuItem raises Click, which reaches a method only through a Handles
    ''' clause on this field or an AddHandler call.
    ''' </summary>
    Friend WithEvents ExportarListadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblsaldototal As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is always a String, so code that reads this box as an amount must convert it and deal
    ''' with empty or non-numeric input.
    ''' </summary>
    Friend WithEvents txtsaldoctasporpagar As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtcash As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtsaldocards As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtsaldobancos As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtsaldoctasporcobrar As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtsaldotrmoney As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until a ToolStripButton is assigned, this field is Nothing, and reaching any member of it
    ''' throws NullReferenceException.
    ''' </summary>
    Friend WithEvents tlfondos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tlbancos As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblsecuencias As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmdprint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A created TextBox's Text starts as an empty String and reads back as an empty String even
    ''' after being set to Nothing, so checks on it need not test for Nothing.
    ''' </summary>
    Friend WithEvents txtadminnow As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes both fields Private to this form, and both start at 0 until
    ''' assigned. As Short they hold only -32,768 to 32,767. Because VB checks integer overflow by
    ''' default, assigning a larger value such as 40,000 throws OverflowException instead of
    ''' wrapping.
    ''' </summary>
    Dim Toacc As Short
    Dim slrow As Short

End Class
