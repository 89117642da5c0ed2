' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class RenovarC
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblforma As New Label
    Friend WithEvents lblnameinquilino As New Label
    Friend WithEvents Label24 As New Label
    Friend WithEvents txtvaloropor As New TextBox
    Friend WithEvents lblsimbolo As New Label
    Friend WithEvents txtdesde As New DateTimePicker
    Friend WithEvents txthasta As New DateTimePicker
End Class
