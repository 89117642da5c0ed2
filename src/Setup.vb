' Declares the designer-generated side of the Setup form: labels, link labels, a group box and
' text boxes, plus two form-level fields.
Imports System.Data.OleDb

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Glob

Imports Smtp
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents allows Handles clauses in this class to attach to these controls' events; Friend
    ''' makes them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents txtfrom As Label
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label80 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents txtstmp As TextBox
    Friend WithEvents txthostpassword As TextBox
    Friend WithEvents txthostuser As TextBox
    Friend WithEvents txtmailport As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents txtrecip As TextBox
    Friend WithEvents Label74 As Label

    ''' <summary>
    ''' An Int16 holds -32768 to 32767 and starts at 0.
    ''' </summary>
    Dim inp As Int16
    ''' <summary>
    ''' This field stays Nothing until something assigns it, so it must be set before its members
    ''' are used.
    ''' </summary>
    Dim amar As Prod_listados

End Class
