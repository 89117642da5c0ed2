Imports Microsoft.VisualBasic.FileIO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.OleDb

Imports MySql.Data
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Recibos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on one of these fields receive that
    ''' control's events. Assigning a different object to such a field moves those handlers onto the
    ''' new object, so swapping a control by reassignment changes which instance raises them. Friend
    ''' access makes each field reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents tab2 As TabControl
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    ''' <summary>
    ''' This field and DbRecibos and dbpersonal are separate DataGridView instances, each with its
    ''' own rows, columns and selection, so a row index taken from one grid does not address rows in
    ''' the others.
    ''' </summary>
    Friend WithEvents dbafect As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents lblce As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents DbRecibos As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Label14 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    ''' <summary>
    ''' The ToolStripButton fields declared after this strip raise Click events only once code
    ''' attaches handlers to them, whether through Handles clauses or AddHandler.
    ''' </summary>
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents tlprintall As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents tlsee1 As ToolStripButton
    Friend WithEvents tlprint1 As ToolStripButton
    Friend WithEvents tlsend1 As ToolStripButton
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents tlpdf1 As ToolStripButton
    Friend WithEvents tlexportall As ToolStripButton
    Friend WithEvents dbpersonal As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents lblfreser As Label
    Friend WithEvents lblporint As Label
    Friend WithEvents lblinteres As Label
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbltalic As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents lblivinc As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lbladmin As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Lblnroctacjto As Label
    Friend WithEvents lblsocialnet As Label
    Friend WithEvents lblmailcto As Label
    Friend WithEvents lbljrif As Label
    ''' <summary>
    ''' Because cmbmoneda is declared WithEvents, a handler for its selection events can be bound
    ''' with Handles, and such a handler runs whenever that selection changes.
    ''' </summary>
    Friend WithEvents cmbmoneda As ComboBox
    Friend WithEvents lblclon As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblmtasacambiomain As Label

    ''' <summary>
    ''' Class-level Dim fields are private to this form and start at zero until assigned. They are
    ''' not controls, so they keep their values only while this form instance exists.
    ''' </summary>
    Dim SLROW As Integer
    ''' <summary>
    ''' Visual Basic names are case-insensitive, and these names differ from SLROW only by the
    ''' digit, so a new field named slrow or Slrow would collide with SLROW.
    ''' </summary>
    Dim slrow1 As Integer
    ''' <summary>
    ''' Itsnew is an Integer, so any test that treats it as a Boolean follows the language rule that
    ''' zero converts to False and every nonzero value converts to True.
    ''' </summary>
    Dim Itsnew As Integer

End Class
