<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewOefening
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.Overige = New System.Windows.Forms.Button()
        Me.Lichaamsgewicht = New System.Windows.Forms.Button()
        Me.Barbells = New System.Windows.Forms.Button()
        Me.Dumbells = New System.Windows.Forms.Button()
        Me.CableStation = New System.Windows.Forms.Button()
        Me.Toestellen = New System.Windows.Forms.Button()
        Me.Spiergroep22 = New System.Windows.Forms.Button()
        Me.Spiergroep12 = New System.Windows.Forms.Button()
        Me.Spiergroep11 = New System.Windows.Forms.Button()
        Me.Spiergroep8 = New System.Windows.Forms.Button()
        Me.Spiergroep9 = New System.Windows.Forms.Button()
        Me.Spiergroep7 = New System.Windows.Forms.Button()
        Me.Spiergroep5 = New System.Windows.Forms.Button()
        Me.Spiergroep4 = New System.Windows.Forms.Button()
        Me.Spiergroep3 = New System.Windows.Forms.Button()
        Me.Spiergroep2 = New System.Windows.Forms.Button()
        Me.Spiergroep1 = New System.Windows.Forms.Button()
        Me.btBevestig = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btCancel, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Overige, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Lichaamsgewicht, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Barbells, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Dumbells, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CableStation, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Toestellen, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep22, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep12, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep11, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep8, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep9, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep7, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep5, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep4, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep3, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Spiergroep1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btBevestig, 1, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28816!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(696, 1308)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btCancel
        '
        Me.btCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancel.ForeColor = System.Drawing.Color.White
        Me.btCancel.Location = New System.Drawing.Point(459, 1115)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(212, 166)
        Me.btCancel.TabIndex = 19
        Me.btCancel.Text = "Annuleer"
        Me.btCancel.UseVisualStyleBackColor = False
        '
        'Overige
        '
        Me.Overige.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Overige.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Overige.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Overige.Location = New System.Drawing.Point(459, 913)
        Me.Overige.Name = "Overige"
        Me.Overige.Size = New System.Drawing.Size(212, 166)
        Me.Overige.TabIndex = 17
        Me.Overige.Text = "Overige"
        Me.Overige.UseVisualStyleBackColor = True
        '
        'Lichaamsgewicht
        '
        Me.Lichaamsgewicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lichaamsgewicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lichaamsgewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lichaamsgewicht.Location = New System.Drawing.Point(241, 913)
        Me.Lichaamsgewicht.Name = "Lichaamsgewicht"
        Me.Lichaamsgewicht.Size = New System.Drawing.Size(212, 166)
        Me.Lichaamsgewicht.TabIndex = 16
        Me.Lichaamsgewicht.Text = "Lichaamsgewicht"
        Me.Lichaamsgewicht.UseVisualStyleBackColor = True
        '
        'Barbells
        '
        Me.Barbells.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Barbells.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Barbells.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barbells.Location = New System.Drawing.Point(23, 913)
        Me.Barbells.Name = "Barbells"
        Me.Barbells.Size = New System.Drawing.Size(212, 166)
        Me.Barbells.TabIndex = 15
        Me.Barbells.Text = "Halterstrang"
        Me.Barbells.UseVisualStyleBackColor = True
        '
        'Dumbells
        '
        Me.Dumbells.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dumbells.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Dumbells.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dumbells.Location = New System.Drawing.Point(459, 741)
        Me.Dumbells.Name = "Dumbells"
        Me.Dumbells.Size = New System.Drawing.Size(212, 166)
        Me.Dumbells.TabIndex = 14
        Me.Dumbells.Text = "Dumbells"
        Me.Dumbells.UseVisualStyleBackColor = True
        '
        'CableStation
        '
        Me.CableStation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CableStation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CableStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CableStation.Location = New System.Drawing.Point(241, 741)
        Me.CableStation.Name = "CableStation"
        Me.CableStation.Size = New System.Drawing.Size(212, 166)
        Me.CableStation.TabIndex = 13
        Me.CableStation.Text = "Cable station"
        Me.CableStation.UseVisualStyleBackColor = True
        '
        'Toestellen
        '
        Me.Toestellen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toestellen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Toestellen.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toestellen.Location = New System.Drawing.Point(23, 741)
        Me.Toestellen.Name = "Toestellen"
        Me.Toestellen.Size = New System.Drawing.Size(212, 166)
        Me.Toestellen.TabIndex = 12
        Me.Toestellen.Text = "Toestellen"
        Me.Toestellen.UseVisualStyleBackColor = True
        '
        'Spiergroep22
        '
        Me.Spiergroep22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep22.Location = New System.Drawing.Point(459, 539)
        Me.Spiergroep22.Name = "Spiergroep22"
        Me.Spiergroep22.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep22.TabIndex = 10
        Me.Spiergroep22.Text = "Core"
        Me.Spiergroep22.UseVisualStyleBackColor = True
        '
        'Spiergroep12
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Spiergroep12, 2)
        Me.Spiergroep12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep12.Location = New System.Drawing.Point(23, 539)
        Me.Spiergroep12.Name = "Spiergroep12"
        Me.Spiergroep12.Size = New System.Drawing.Size(430, 166)
        Me.Spiergroep12.TabIndex = 9
        Me.Spiergroep12.Text = "Cardio"
        Me.Spiergroep12.UseVisualStyleBackColor = True
        '
        'Spiergroep11
        '
        Me.Spiergroep11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep11.Location = New System.Drawing.Point(459, 367)
        Me.Spiergroep11.Name = "Spiergroep11"
        Me.Spiergroep11.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep11.TabIndex = 8
        Me.Spiergroep11.Text = "Kuiten"
        Me.Spiergroep11.UseVisualStyleBackColor = True
        '
        'Spiergroep8
        '
        Me.Spiergroep8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep8.Location = New System.Drawing.Point(241, 367)
        Me.Spiergroep8.Name = "Spiergroep8"
        Me.Spiergroep8.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep8.TabIndex = 7
        Me.Spiergroep8.Text = "Bicep"
        Me.Spiergroep8.UseVisualStyleBackColor = True
        '
        'Spiergroep9
        '
        Me.Spiergroep9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep9.Location = New System.Drawing.Point(23, 367)
        Me.Spiergroep9.Name = "Spiergroep9"
        Me.Spiergroep9.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep9.TabIndex = 6
        Me.Spiergroep9.Text = "Tricep"
        Me.Spiergroep9.UseVisualStyleBackColor = True
        '
        'Spiergroep7
        '
        Me.Spiergroep7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep7.Location = New System.Drawing.Point(459, 195)
        Me.Spiergroep7.Name = "Spiergroep7"
        Me.Spiergroep7.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep7.TabIndex = 5
        Me.Spiergroep7.Text = "Schouders"
        Me.Spiergroep7.UseVisualStyleBackColor = True
        '
        'Spiergroep5
        '
        Me.Spiergroep5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep5.Location = New System.Drawing.Point(241, 195)
        Me.Spiergroep5.Name = "Spiergroep5"
        Me.Spiergroep5.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep5.TabIndex = 4
        Me.Spiergroep5.Text = "Rug"
        Me.Spiergroep5.UseVisualStyleBackColor = True
        '
        'Spiergroep4
        '
        Me.Spiergroep4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep4.Location = New System.Drawing.Point(23, 195)
        Me.Spiergroep4.Name = "Spiergroep4"
        Me.Spiergroep4.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep4.TabIndex = 3
        Me.Spiergroep4.Text = "Borst"
        Me.Spiergroep4.UseVisualStyleBackColor = True
        '
        'Spiergroep3
        '
        Me.Spiergroep3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep3.Location = New System.Drawing.Point(459, 23)
        Me.Spiergroep3.Name = "Spiergroep3"
        Me.Spiergroep3.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep3.TabIndex = 2
        Me.Spiergroep3.Text = "Billen"
        Me.Spiergroep3.UseVisualStyleBackColor = True
        '
        'Spiergroep2
        '
        Me.Spiergroep2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep2.Location = New System.Drawing.Point(241, 23)
        Me.Spiergroep2.Name = "Spiergroep2"
        Me.Spiergroep2.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep2.TabIndex = 1
        Me.Spiergroep2.Text = "Hamstring"
        Me.Spiergroep2.UseVisualStyleBackColor = True
        '
        'Spiergroep1
        '
        Me.Spiergroep1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spiergroep1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spiergroep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spiergroep1.Location = New System.Drawing.Point(23, 23)
        Me.Spiergroep1.Name = "Spiergroep1"
        Me.Spiergroep1.Size = New System.Drawing.Size(212, 166)
        Me.Spiergroep1.TabIndex = 0
        Me.Spiergroep1.Text = "Quadricep"
        Me.Spiergroep1.UseVisualStyleBackColor = True
        '
        'btBevestig
        '
        Me.btBevestig.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.btBevestig, 2)
        Me.btBevestig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btBevestig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBevestig.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBevestig.ForeColor = System.Drawing.Color.White
        Me.btBevestig.Location = New System.Drawing.Point(23, 1115)
        Me.btBevestig.Name = "btBevestig"
        Me.btBevestig.Size = New System.Drawing.Size(430, 166)
        Me.btBevestig.TabIndex = 18
        Me.btBevestig.Text = "Bevestig"
        Me.btBevestig.UseVisualStyleBackColor = False
        '
        'NewOefening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 1308)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "NewOefening"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NewOefening"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Overige As Button
    Friend WithEvents Lichaamsgewicht As Button
    Friend WithEvents Barbells As Button
    Friend WithEvents Dumbells As Button
    Friend WithEvents CableStation As Button
    Friend WithEvents Toestellen As Button
    Friend WithEvents Spiergroep22 As Button
    Friend WithEvents Spiergroep12 As Button
    Friend WithEvents Spiergroep11 As Button
    Friend WithEvents Spiergroep8 As Button
    Friend WithEvents Spiergroep9 As Button
    Friend WithEvents Spiergroep7 As Button
    Friend WithEvents Spiergroep5 As Button
    Friend WithEvents Spiergroep4 As Button
    Friend WithEvents Spiergroep3 As Button
    Friend WithEvents Spiergroep2 As Button
    Friend WithEvents Spiergroep1 As Button
    Friend WithEvents btBevestig As Button
    Friend WithEvents btCancel As Button
End Class
