' Partial Windows Forms class holding the form's designer-managed control fields, its disposal
' logic and a set of printing and row-tracking fields. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form.
Imports System.Text
Imports ComEspInteinerCmXL5st
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class gastos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, and components stays Nothing when no
        ' container was created, so both checks are needed before releasing it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause bound to them follows the control
    ''' instance assigned to the field.
    ''' </summary>
    Friend WithEvents cmbcaracteristicas As ComboBox
    Friend WithEvents cmbcondicion As ComboBox
    Friend WithEvents tledit As ToolStripButton
    Friend WithEvents lblaccion As Label
    Friend WithEvents btnsearch As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents lblispropiet As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtidprov As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtna As TextBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents tlpagar As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents lbladeuda As Label
    Friend WithEvents lblmontopag As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lbldeudo As Label
    Friend WithEvents lblidconjuntogasto As Label

    'variables para imprimir 
    Private cory As Integer
    Private corx As Integer
    Private ItemsImpresos As Integer
    Private maximoTotal As Integer
    ''' <summary>
    ''' VB array bounds give the upper index, so sumas holds four Doubles, indices 0 to 3.
    ''' </summary>
    Private sumas(3) As Double
    Private page1 As Integer

    ''' <summary>
    ''' At class level Dim is Private, and both slrow and slrow1 are Integer.
    ''' </summary>
    Dim slrow, slrow1 As Integer
    Dim lastprov As New StringBuilder
    Dim Crear As Integer

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent runs, so any code that touches
    ''' them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
