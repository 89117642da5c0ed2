<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenovarC
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblnameinquilino = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblforma = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtvaloropor = New System.Windows.Forms.TextBox()
        Me.lblsimbolo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtdesde = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txthasta = New System.Windows.Forms.DateTimePicker()
        Me.btnaceptar = New System.Windows.Forms.Button()
        Me.btncancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(420, 22)
        Me.Label17.Text = "Renovación de Contrato"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Campos
        '
        Me.Label24.Location = New System.Drawing.Point(10, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(400, 23)
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(10, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 23)
        Me.Label1.Text = "Inquilino"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblnameinquilino.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnameinquilino.Location = New System.Drawing.Point(123, 56)
        Me.lblnameinquilino.Name = "lblnameinquilino"
        Me.lblnameinquilino.Size = New System.Drawing.Size(287, 23)
        Me.lblnameinquilino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(10, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.Text = "Forma de Cobro"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblforma.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblforma.Location = New System.Drawing.Point(123, 84)
        Me.lblforma.Name = "lblforma"
        Me.lblforma.Size = New System.Drawing.Size(287, 23)
        Me.lblforma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(10, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.Text = "Valor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtvaloropor.Location = New System.Drawing.Point(123, 112)
        Me.txtvaloropor.Name = "txtvaloropor"
        Me.txtvaloropor.Size = New System.Drawing.Size(110, 23)
        Me.txtvaloropor.TabIndex = 0
        Me.txtvaloropor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblsimbolo.Location = New System.Drawing.Point(236, 112)
        Me.lblsimbolo.Name = "lblsimbolo"
        Me.lblsimbolo.Size = New System.Drawing.Size(40, 23)
        Me.lblsimbolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(10, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 23)
        Me.Label4.Text = "Nueva Vigencia"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtdesde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtdesde.Location = New System.Drawing.Point(123, 140)
        Me.txtdesde.Name = "txtdesde"
        Me.txtdesde.Size = New System.Drawing.Size(110, 23)
        Me.txtdesde.TabIndex = 1
        Me.Label5.Location = New System.Drawing.Point(240, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 23)
        Me.Label5.Text = "Hasta"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txthasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txthasta.Location = New System.Drawing.Point(293, 140)
        Me.txthasta.Name = "txthasta"
        Me.txthasta.Size = New System.Drawing.Size(117, 23)
        Me.txthasta.TabIndex = 2
        Me.btnaceptar.Location = New System.Drawing.Point(190, 176)
        Me.btnaceptar.Name = "btnaceptar"
        Me.btnaceptar.Size = New System.Drawing.Size(105, 30)
        Me.btnaceptar.TabIndex = 3
        Me.btnaceptar.Text = "Renovar"
        Me.btncancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancelar.Location = New System.Drawing.Point(305, 176)
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(105, 30)
        Me.btncancelar.TabIndex = 4
        Me.btncancelar.Text = "Cancelar"
        '
        'RenovarC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btncancelar
        Me.ClientSize = New System.Drawing.Size(420, 216)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblnameinquilino)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblforma)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtvaloropor)
        Me.Controls.Add(Me.lblsimbolo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtdesde)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txthasta)
        Me.Controls.Add(Me.btnaceptar)
        Me.Controls.Add(Me.btncancelar)
        Me.Controls.Add(Me.Label17)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RenovarC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Renovar Contrato"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblnameinquilino As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblforma As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtvaloropor As System.Windows.Forms.TextBox
    Friend WithEvents lblsimbolo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtdesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txthasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnaceptar As System.Windows.Forms.Button
    Friend WithEvents btncancelar As System.Windows.Forms.Button
End Class
