<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoLijst
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbAutoLijst = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lbAutoLijst
        '
        Me.lbAutoLijst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbAutoLijst.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAutoLijst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.lbAutoLijst.FormattingEnabled = True
        Me.lbAutoLijst.ItemHeight = 32
        Me.lbAutoLijst.Location = New System.Drawing.Point(0, 0)
        Me.lbAutoLijst.Name = "lbAutoLijst"
        Me.lbAutoLijst.Size = New System.Drawing.Size(600, 800)
        Me.lbAutoLijst.TabIndex = 0
        '
        'AutoLijst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 800)
        Me.Controls.Add(Me.lbAutoLijst)
        Me.Name = "AutoLijst"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Openstaande oefeningen"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbAutoLijst As ListBox
End Class
