' Declares the controls and working fields of a Windows Forms form, marked as designer-generated.
' The controls include text boxes, a date picker, combo boxes, tool strip buttons, labels, a tab
' control, menu items and check boxes. Each control field is Friend and WithEvents, so other parts
' of this partial class can bind handlers with Handles clauses, and code in the same assembly can
' reach the controls. Five private fields hold state shared across the form's methods.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Bancos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No initializer is given, so this container is Nothing until some code assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Reassigning any WithEvents field moves its Handles-bound event handlers from the old control
    ''' to the new one, and assigning Nothing unhooks them.
    ''' </summary>
    Friend WithEvents txtref As TextBox
    Friend WithEvents txtmontobs As TextBox
    Friend WithEvents date2 As DateTimePicker
    Friend WithEvents cmbopera As ComboBox
    Friend WithEvents t3 As ToolStripButton
    Friend WithEvents t2 As ToolStripButton
    Friend WithEvents lblmoving As ToolStripLabel
    Friend WithEvents t1 As ToolStripButton
    Friend WithEvents t4 As ToolStripButton
    Friend WithEvents txtsaldoinicia As ToolStripTextBox
    Friend WithEvents lblsaldoin As ToolStripLabel
    Friend WithEvents tleditc As ToolStripButton
    Friend WithEvents btncanceladd As Button
    Friend WithEvents lblfinal As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblp1 As Label
    Friend WithEvents lbla1 As Label
    Friend WithEvents lbla2 As Label
    Friend WithEvents lblp2 As Label
    Friend WithEvents lbla3 As Label
    Friend WithEvents lblp3 As Label
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents ImprmirHistoricoDeCuentasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportarHistoricoDeCuentasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btncheq As Button
    Friend WithEvents btnendoso As Button
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents tlegreso As ToolStripButton
    Friend WithEvents lbltipoOpera As Label
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents lblmonecheck As Label
    Friend WithEvents cmbfrom As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cmbmoneda As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lblfulltotalall As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblb1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lblb2 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents chkinst4 As CheckBox
    Friend WithEvents chkins3 As CheckBox
    Friend WithEvents chkins2 As CheckBox
    Friend WithEvents Label14 As Label
    Friend WithEvents chkins1 As CheckBox
    Friend WithEvents lblxy1 As Label
    Friend WithEvents lblxy2 As Label
    Friend WithEvents lblxy3 As Label
    Friend WithEvents btnendososlip As Button

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class's code can change them,
    ''' and each Integer starts at 0.
    ''' </summary>
    Dim slrow, slrow1, ToCrear, isedit As Integer
    ''' <summary>
    ''' The array is declared without a size, so it is Nothing until assigned, for example by ReDim
    ''' or Split, and indexing it first raises a NullReferenceException.
    ''' </summary>
    Dim misDatos() As String

End Class
