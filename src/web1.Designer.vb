<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class web1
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tlt1 = New System.Windows.Forms.ToolStripTextBox()
        Me.wbro1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlt1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tlt1
        '
        Me.tlt1.Name = "tlt1"
        Me.tlt1.ReadOnly = True
        Me.tlt1.Size = New System.Drawing.Size(500, 25)
        '
        'wbro1
        '
        Me.wbro1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbro1.Location = New System.Drawing.Point(0, 25)
        Me.wbro1.Name = "wbro1"
        Me.wbro1.Size = New System.Drawing.Size(800, 525)
        Me.wbro1.TabIndex = 1
        '
        'web1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.wbro1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "web1"
        Me.Text = "Navegador"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlt1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents wbro1 As System.Windows.Forms.WebBrowser
End Class
