<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.tlpAlgemeen = New System.Windows.Forms.TableLayoutPanel()
        Me.btAutoLijst = New System.Windows.Forms.Button()
        Me.btAfsluiten = New System.Windows.Forms.Button()
        Me.btRestore = New System.Windows.Forms.Button()
        Me.btVerstuur = New System.Windows.Forms.Button()
        Me.lbVideos = New System.Windows.Forms.ListBox()
        Me.lbSuggesties = New System.Windows.Forms.ListBox()
        Me.btAddNew = New System.Windows.Forms.Button()
        Me.btAddExisting = New System.Windows.Forms.Button()
        Me.tbOefeningNaam = New System.Windows.Forms.RichTextBox()
        Me.btGetFolder = New System.Windows.Forms.Button()
        Me.btSend = New System.Windows.Forms.Button()
        Me.btWachtlijst = New System.Windows.Forms.Button()
        Me.btWachtlijstNew = New System.Windows.Forms.Button()
        Me.btBenoemOefening = New System.Windows.Forms.Button()
        Me.lbVideoNaam = New System.Windows.Forms.Label()
        Me.tbNaam = New System.Windows.Forms.RichTextBox()
        Me.btToevoegen = New System.Windows.Forms.Button()
        Me.lbBenoemd = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btVideoNaamSet = New System.Windows.Forms.Button()
        Me.fbdVideoFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.AchtergrondProcces = New System.ComponentModel.BackgroundWorker()
        Me.wmpOefeningen = New AxWMPLib.AxWindowsMediaPlayer()
        Me.tlpAlgemeen.SuspendLayout()
        CType(Me.wmpOefeningen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpAlgemeen
        '
        Me.tlpAlgemeen.BackColor = System.Drawing.Color.White
        Me.tlpAlgemeen.ColumnCount = 6
        Me.tlpAlgemeen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 600.0!))
        Me.tlpAlgemeen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpAlgemeen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlgemeen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpAlgemeen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 600.0!))
        Me.tlpAlgemeen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tlpAlgemeen.Controls.Add(Me.btAutoLijst, 4, 6)
        Me.tlpAlgemeen.Controls.Add(Me.btAfsluiten, 4, 8)
        Me.tlpAlgemeen.Controls.Add(Me.btRestore, 4, 5)
        Me.tlpAlgemeen.Controls.Add(Me.btVerstuur, 4, 7)
        Me.tlpAlgemeen.Controls.Add(Me.lbVideos, 0, 1)
        Me.tlpAlgemeen.Controls.Add(Me.wmpOefeningen, 2, 1)
        Me.tlpAlgemeen.Controls.Add(Me.lbSuggesties, 2, 5)
        Me.tlpAlgemeen.Controls.Add(Me.btAddNew, 2, 7)
        Me.tlpAlgemeen.Controls.Add(Me.btAddExisting, 5, 6)
        Me.tlpAlgemeen.Controls.Add(Me.tbOefeningNaam, 5, 2)
        Me.tlpAlgemeen.Controls.Add(Me.btGetFolder, 0, 8)
        Me.tlpAlgemeen.Controls.Add(Me.btSend, 5, 1)
        Me.tlpAlgemeen.Controls.Add(Me.btWachtlijst, 5, 3)
        Me.tlpAlgemeen.Controls.Add(Me.btWachtlijstNew, 5, 4)
        Me.tlpAlgemeen.Controls.Add(Me.btBenoemOefening, 5, 8)
        Me.tlpAlgemeen.Controls.Add(Me.lbVideoNaam, 2, 4)
        Me.tlpAlgemeen.Controls.Add(Me.tbNaam, 2, 8)
        Me.tlpAlgemeen.Controls.Add(Me.btToevoegen, 3, 4)
        Me.tlpAlgemeen.Controls.Add(Me.lbBenoemd, 4, 2)
        Me.tlpAlgemeen.Controls.Add(Me.Label1, 4, 1)
        Me.tlpAlgemeen.Controls.Add(Me.Label2, 0, 0)
        Me.tlpAlgemeen.Controls.Add(Me.btVideoNaamSet, 2, 0)
        Me.tlpAlgemeen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAlgemeen.Location = New System.Drawing.Point(0, 0)
        Me.tlpAlgemeen.Name = "tlpAlgemeen"
        Me.tlpAlgemeen.RowCount = 9
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.06368!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.06368!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.96701!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.96701!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.96931!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.96931!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlgemeen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlgemeen.Size = New System.Drawing.Size(1950, 943)
        Me.tlpAlgemeen.TabIndex = 0
        '
        'btAutoLijst
        '
        Me.btAutoLijst.BackColor = System.Drawing.Color.White
        Me.btAutoLijst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAutoLijst.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAutoLijst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btAutoLijst.Location = New System.Drawing.Point(1353, 686)
        Me.btAutoLijst.Name = "btAutoLijst"
        Me.btAutoLijst.Size = New System.Drawing.Size(594, 79)
        Me.btAutoLijst.TabIndex = 19
        Me.btAutoLijst.Text = "Openstaande oefeningen"
        Me.btAutoLijst.UseVisualStyleBackColor = False
        Me.btAutoLijst.Visible = False
        '
        'btAfsluiten
        '
        Me.btAfsluiten.BackColor = System.Drawing.Color.White
        Me.btAfsluiten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAfsluiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAfsluiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btAfsluiten.Location = New System.Drawing.Point(1353, 856)
        Me.btAfsluiten.Name = "btAfsluiten"
        Me.btAfsluiten.Size = New System.Drawing.Size(594, 84)
        Me.btAfsluiten.TabIndex = 17
        Me.btAfsluiten.Text = "Afsluiten"
        Me.btAfsluiten.UseVisualStyleBackColor = False
        '
        'btRestore
        '
        Me.btRestore.BackColor = System.Drawing.Color.White
        Me.btRestore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRestore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btRestore.Location = New System.Drawing.Point(1353, 601)
        Me.btRestore.Name = "btRestore"
        Me.btRestore.Size = New System.Drawing.Size(594, 79)
        Me.btRestore.TabIndex = 16
        Me.btRestore.Text = "Herstel oefening"
        Me.btRestore.UseVisualStyleBackColor = False
        '
        'btVerstuur
        '
        Me.btVerstuur.BackColor = System.Drawing.Color.White
        Me.btVerstuur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btVerstuur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btVerstuur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btVerstuur.Location = New System.Drawing.Point(1353, 771)
        Me.btVerstuur.Name = "btVerstuur"
        Me.btVerstuur.Size = New System.Drawing.Size(594, 79)
        Me.btVerstuur.TabIndex = 15
        Me.btVerstuur.Text = "Video's versturen"
        Me.btVerstuur.UseVisualStyleBackColor = False
        Me.btVerstuur.Visible = False
        '
        'lbVideos
        '
        Me.lbVideos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbVideos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVideos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.lbVideos.FormattingEnabled = True
        Me.lbVideos.ItemHeight = 32
        Me.lbVideos.Location = New System.Drawing.Point(3, 43)
        Me.lbVideos.Name = "lbVideos"
        Me.tlpAlgemeen.SetRowSpan(Me.lbVideos, 7)
        Me.lbVideos.Size = New System.Drawing.Size(594, 807)
        Me.lbVideos.TabIndex = 0
        '
        'lbSuggesties
        '
        Me.lbSuggesties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbSuggesties.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSuggesties.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.lbSuggesties.FormattingEnabled = True
        Me.lbSuggesties.ItemHeight = 32
        Me.lbSuggesties.Location = New System.Drawing.Point(643, 601)
        Me.lbSuggesties.Name = "lbSuggesties"
        Me.tlpAlgemeen.SetRowSpan(Me.lbSuggesties, 2)
        Me.lbSuggesties.Size = New System.Drawing.Size(624, 164)
        Me.lbSuggesties.TabIndex = 2
        '
        'btAddNew
        '
        Me.btAddNew.BackColor = System.Drawing.Color.White
        Me.btAddNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btAddNew.Location = New System.Drawing.Point(643, 771)
        Me.btAddNew.Name = "btAddNew"
        Me.btAddNew.Size = New System.Drawing.Size(624, 79)
        Me.btAddNew.TabIndex = 3
        Me.btAddNew.Text = "Oefening staat niet in lijst"
        Me.btAddNew.UseVisualStyleBackColor = False
        '
        'btAddExisting
        '
        Me.btAddExisting.BackColor = System.Drawing.Color.White
        Me.btAddExisting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAddExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddExisting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btAddExisting.Location = New System.Drawing.Point(1953, 686)
        Me.btAddExisting.Name = "btAddExisting"
        Me.btAddExisting.Size = New System.Drawing.Size(1, 79)
        Me.btAddExisting.TabIndex = 4
        Me.btAddExisting.Text = "Oefening toevoegen"
        Me.btAddExisting.UseVisualStyleBackColor = False
        Me.btAddExisting.Visible = False
        '
        'tbOefeningNaam
        '
        Me.tbOefeningNaam.BackColor = System.Drawing.Color.Gray
        Me.tbOefeningNaam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOefeningNaam.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOefeningNaam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.tbOefeningNaam.Location = New System.Drawing.Point(1953, 95)
        Me.tbOefeningNaam.Margin = New System.Windows.Forms.Padding(3, 15, 3, 15)
        Me.tbOefeningNaam.Multiline = False
        Me.tbOefeningNaam.Name = "tbOefeningNaam"
        Me.tbOefeningNaam.Size = New System.Drawing.Size(1, 189)
        Me.tbOefeningNaam.TabIndex = 5
        Me.tbOefeningNaam.Text = "Oefeningnaam"
        '
        'btGetFolder
        '
        Me.btGetFolder.BackColor = System.Drawing.Color.White
        Me.btGetFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btGetFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.14286!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGetFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btGetFolder.Location = New System.Drawing.Point(3, 856)
        Me.btGetFolder.Name = "btGetFolder"
        Me.btGetFolder.Size = New System.Drawing.Size(594, 84)
        Me.btGetFolder.TabIndex = 6
        Me.btGetFolder.Text = "Selecteer video's   "
        Me.btGetFolder.UseVisualStyleBackColor = False
        '
        'btSend
        '
        Me.btSend.BackColor = System.Drawing.Color.White
        Me.btSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btSend.Location = New System.Drawing.Point(1953, 43)
        Me.btSend.Name = "btSend"
        Me.btSend.Size = New System.Drawing.Size(1, 34)
        Me.btSend.TabIndex = 7
        Me.btSend.Text = "Verstuur"
        Me.btSend.UseVisualStyleBackColor = False
        '
        'btWachtlijst
        '
        Me.btWachtlijst.BackColor = System.Drawing.Color.White
        Me.btWachtlijst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btWachtlijst.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWachtlijst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btWachtlijst.Location = New System.Drawing.Point(1953, 302)
        Me.btWachtlijst.Name = "btWachtlijst"
        Me.btWachtlijst.Size = New System.Drawing.Size(1, 213)
        Me.btWachtlijst.TabIndex = 8
        Me.btWachtlijst.Text = "Naar wachtlijst"
        Me.btWachtlijst.UseVisualStyleBackColor = False
        Me.btWachtlijst.Visible = False
        '
        'btWachtlijstNew
        '
        Me.btWachtlijstNew.BackColor = System.Drawing.Color.White
        Me.btWachtlijstNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btWachtlijstNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWachtlijstNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btWachtlijstNew.Location = New System.Drawing.Point(1953, 521)
        Me.btWachtlijstNew.Name = "btWachtlijstNew"
        Me.btWachtlijstNew.Size = New System.Drawing.Size(1, 74)
        Me.btWachtlijstNew.TabIndex = 9
        Me.btWachtlijstNew.Text = "Naar wachtlijst"
        Me.btWachtlijstNew.UseVisualStyleBackColor = False
        Me.btWachtlijstNew.Visible = False
        '
        'btBenoemOefening
        '
        Me.btBenoemOefening.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btBenoemOefening.Location = New System.Drawing.Point(1953, 856)
        Me.btBenoemOefening.Name = "btBenoemOefening"
        Me.btBenoemOefening.Size = New System.Drawing.Size(1, 84)
        Me.btBenoemOefening.TabIndex = 10
        Me.btBenoemOefening.Text = "Benoem"
        Me.btBenoemOefening.UseVisualStyleBackColor = True
        '
        'lbVideoNaam
        '
        Me.lbVideoNaam.AutoSize = True
        Me.lbVideoNaam.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbVideoNaam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbVideoNaam.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVideoNaam.Location = New System.Drawing.Point(643, 518)
        Me.lbVideoNaam.Name = "lbVideoNaam"
        Me.lbVideoNaam.Size = New System.Drawing.Size(624, 80)
        Me.lbVideoNaam.TabIndex = 11
        Me.lbVideoNaam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNaam
        '
        Me.tbNaam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbNaam.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.85!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNaam.Location = New System.Drawing.Point(643, 856)
        Me.tbNaam.Multiline = False
        Me.tbNaam.Name = "tbNaam"
        Me.tbNaam.Size = New System.Drawing.Size(624, 84)
        Me.tbNaam.TabIndex = 0
        Me.tbNaam.Text = ""
        '
        'btToevoegen
        '
        Me.btToevoegen.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btToevoegen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btToevoegen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btToevoegen.FlatAppearance.BorderSize = 0
        Me.btToevoegen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btToevoegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btToevoegen.Location = New System.Drawing.Point(1273, 521)
        Me.btToevoegen.Name = "btToevoegen"
        Me.btToevoegen.Size = New System.Drawing.Size(74, 74)
        Me.btToevoegen.TabIndex = 12
        Me.btToevoegen.Text = "+"
        Me.btToevoegen.UseVisualStyleBackColor = False
        '
        'lbBenoemd
        '
        Me.lbBenoemd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbBenoemd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBenoemd.FormattingEnabled = True
        Me.lbBenoemd.ItemHeight = 32
        Me.lbBenoemd.Location = New System.Drawing.Point(1353, 83)
        Me.lbBenoemd.Name = "lbBenoemd"
        Me.tlpAlgemeen.SetRowSpan(Me.lbBenoemd, 3)
        Me.lbBenoemd.Size = New System.Drawing.Size(594, 512)
        Me.lbBenoemd.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1353, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(594, 40)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Benoemde video's"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(594, 40)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "v5"
        '
        'btVideoNaamSet
        '
        Me.btVideoNaamSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btVideoNaamSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btVideoNaamSet.Location = New System.Drawing.Point(643, 3)
        Me.btVideoNaamSet.Name = "btVideoNaamSet"
        Me.btVideoNaamSet.Size = New System.Drawing.Size(624, 34)
        Me.btVideoNaamSet.TabIndex = 20
        Me.btVideoNaamSet.Text = "Druk als vidoe reeds benoemd zijn"
        Me.btVideoNaamSet.UseVisualStyleBackColor = True
        Me.btVideoNaamSet.Visible = False
        '
        'wmpOefeningen
        '
        Me.wmpOefeningen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wmpOefeningen.Enabled = True
        Me.wmpOefeningen.Location = New System.Drawing.Point(643, 43)
        Me.wmpOefeningen.Name = "wmpOefeningen"
        Me.wmpOefeningen.OcxState = CType(resources.GetObject("wmpOefeningen.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tlpAlgemeen.SetRowSpan(Me.wmpOefeningen, 3)
        Me.wmpOefeningen.Size = New System.Drawing.Size(624, 472)
        Me.wmpOefeningen.TabIndex = 1
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1950, 943)
        Me.Controls.Add(Me.tlpAlgemeen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "MainWindow"
        Me.ShowInTaskbar = False
        Me.Text = "JalviNo Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tlpAlgemeen.ResumeLayout(False)
        Me.tlpAlgemeen.PerformLayout()
        CType(Me.wmpOefeningen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpAlgemeen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbVideos As System.Windows.Forms.ListBox
    Friend WithEvents wmpOefeningen As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents lbSuggesties As System.Windows.Forms.ListBox
    Friend WithEvents btAddNew As System.Windows.Forms.Button
    Friend WithEvents btAddExisting As System.Windows.Forms.Button
    Friend WithEvents tbOefeningNaam As System.Windows.Forms.RichTextBox
    Friend WithEvents fbdVideoFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btGetFolder As System.Windows.Forms.Button
    Friend WithEvents btSend As System.Windows.Forms.Button
    Friend WithEvents AchtergrondProcces As System.ComponentModel.BackgroundWorker
    Friend WithEvents btWachtlijst As System.Windows.Forms.Button
    Friend WithEvents btWachtlijstNew As System.Windows.Forms.Button
    Friend WithEvents btBenoemOefening As Button
    Friend WithEvents lbVideoNaam As Label
    Friend WithEvents tbNaam As RichTextBox
    Friend WithEvents btToevoegen As Button
    Friend WithEvents lbBenoemd As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btVerstuur As Button
    Friend WithEvents btRestore As Button
    Friend WithEvents btAfsluiten As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents btAutoLijst As Button
    Friend WithEvents btVideoNaamSet As Button
End Class
