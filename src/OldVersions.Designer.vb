<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OldVersions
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OldVersions))
        Me.BT1 = New System.Windows.Forms.Button
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.DTP = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.BT2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.LB1 = New System.Windows.Forms.ListBox
        Me.BTFehler = New System.Windows.Forms.Button
        Me.LBAnzahl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LBDateiAnzahl = New System.Windows.Forms.Label
        Me.BT3 = New System.Windows.Forms.Button
        Me.BT4 = New System.Windows.Forms.Button
        Me.BTStopp = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.LBFreierspeicher = New System.Windows.Forms.Label
        Me.keineAuswählen = New System.Windows.Forms.Button
        Me.AlleAuswählen = New System.Windows.Forms.Button
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeselectierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.LB4 = New System.Windows.Forms.Label
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.LB5 = New System.Windows.Forms.Label
        Me.LBFreikByte = New System.Windows.Forms.Label
        Me.LBAnzahlSelect = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateienLöschen = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.BT6 = New System.Windows.Forms.Button
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        Me.GB1.SuspendLayout()
        Me.GB2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT1.Location = New System.Drawing.Point(392, 71)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(200, 23)
        Me.BT1.TabIndex = 0
        Me.BT1.Text = "Schritt 1"
        Me.BT1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(209, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Wo soll gesucht werden?"
        '
        'DTP
        '
        Me.DTP.Location = New System.Drawing.Point(379, 19)
        Me.DTP.Name = "DTP"
        Me.DTP.Size = New System.Drawing.Size(200, 20)
        Me.DTP.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(356, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "OldVersions bis zu diesem Datum sollen gesucht werden:"
        '
        'DGV
        '
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(12, 430)
        Me.DGV.Name = "DGV"
        Me.DGV.Size = New System.Drawing.Size(1092, 277)
        Me.DGV.TabIndex = 4
        '
        'BT2
        '
        Me.BT2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT2.Location = New System.Drawing.Point(379, 16)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(200, 23)
        Me.BT2.TabIndex = 5
        Me.BT2.Text = "Schritt 2"
        Me.BT2.UseVisualStyleBackColor = True
        Me.BT2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(345, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Die Suche nach Verzeichnissen mit OldVersions starten:"
        '
        'LB1
        '
        Me.LB1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB1.FormattingEnabled = True
        Me.LB1.Location = New System.Drawing.Point(12, 291)
        Me.LB1.Name = "LB1"
        Me.LB1.ScrollAlwaysVisible = True
        Me.LB1.Size = New System.Drawing.Size(1092, 407)
        Me.LB1.TabIndex = 7
        Me.LB1.Visible = False
        '
        'BTFehler
        '
        Me.BTFehler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTFehler.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTFehler.Location = New System.Drawing.Point(12, 713)
        Me.BTFehler.Name = "BTFehler"
        Me.BTFehler.Size = New System.Drawing.Size(322, 32)
        Me.BTFehler.TabIndex = 8
        Me.BTFehler.Text = "Fehlermeldungen schließen"
        Me.BTFehler.UseVisualStyleBackColor = True
        Me.BTFehler.Visible = False
        '
        'LBAnzahl
        '
        Me.LBAnzahl.AutoSize = True
        Me.LBAnzahl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBAnzahl.Location = New System.Drawing.Point(1028, 18)
        Me.LBAnzahl.Name = "LBAnzahl"
        Me.LBAnzahl.Size = New System.Drawing.Size(15, 16)
        Me.LBAnzahl.TabIndex = 9
        Me.LBAnzahl.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(593, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(375, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Anzahl der Unterverzeichnisse mit dem Namen: OldVersions:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(842, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Anzahl der Dateien:"
        '
        'LBDateiAnzahl
        '
        Me.LBDateiAnzahl.AutoSize = True
        Me.LBDateiAnzahl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBDateiAnzahl.Location = New System.Drawing.Point(1028, 52)
        Me.LBDateiAnzahl.Name = "LBDateiAnzahl"
        Me.LBDateiAnzahl.Size = New System.Drawing.Size(15, 16)
        Me.LBDateiAnzahl.TabIndex = 12
        Me.LBDateiAnzahl.Text = "0"
        '
        'BT3
        '
        Me.BT3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT3.Location = New System.Drawing.Point(379, 45)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(200, 23)
        Me.BT3.TabIndex = 13
        Me.BT3.Text = "Schritt 3"
        Me.BT3.UseVisualStyleBackColor = True
        Me.BT3.Visible = False
        '
        'BT4
        '
        Me.BT4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT4.Location = New System.Drawing.Point(379, 45)
        Me.BT4.Name = "BT4"
        Me.BT4.Size = New System.Drawing.Size(200, 23)
        Me.BT4.TabIndex = 14
        Me.BT4.Text = "Schritt 4"
        Me.BT4.UseVisualStyleBackColor = True
        '
        'BTStopp
        '
        Me.BTStopp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTStopp.Location = New System.Drawing.Point(585, 45)
        Me.BTStopp.Name = "BTStopp"
        Me.BTStopp.Size = New System.Drawing.Size(57, 23)
        Me.BTStopp.TabIndex = 15
        Me.BTStopp.Text = "Stopp"
        Me.BTStopp.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(645, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(347, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Speicherplatz in kByte der freigemacht werden kann:"
        '
        'LBFreierspeicher
        '
        Me.LBFreierspeicher.AutoSize = True
        Me.LBFreierspeicher.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBFreierspeicher.Location = New System.Drawing.Point(1028, 12)
        Me.LBFreierspeicher.Name = "LBFreierspeicher"
        Me.LBFreierspeicher.Size = New System.Drawing.Size(15, 16)
        Me.LBFreierspeicher.TabIndex = 17
        Me.LBFreierspeicher.Text = "0"
        '
        'keineAuswählen
        '
        Me.keineAuswählen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.keineAuswählen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keineAuswählen.Location = New System.Drawing.Point(919, 713)
        Me.keineAuswählen.Name = "keineAuswählen"
        Me.keineAuswählen.Size = New System.Drawing.Size(183, 32)
        Me.keineAuswählen.TabIndex = 18
        Me.keineAuswählen.Text = "keine Datei auswählen"
        Me.keineAuswählen.UseVisualStyleBackColor = True
        '
        'AlleAuswählen
        '
        Me.AlleAuswählen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlleAuswählen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlleAuswählen.Location = New System.Drawing.Point(720, 713)
        Me.AlleAuswählen.Name = "AlleAuswählen"
        Me.AlleAuswählen.Size = New System.Drawing.Size(193, 32)
        Me.AlleAuswählen.TabIndex = 19
        Me.AlleAuswählen.Text = "alle Dateien auswählen"
        Me.AlleAuswählen.UseVisualStyleBackColor = True
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectierenToolStripMenuItem, Me.DeselectierenToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(144, 48)
        '
        'SelectierenToolStripMenuItem
        '
        Me.SelectierenToolStripMenuItem.Name = "SelectierenToolStripMenuItem"
        Me.SelectierenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SelectierenToolStripMenuItem.Text = "selectieren"
        '
        'DeselectierenToolStripMenuItem
        '
        Me.DeselectierenToolStripMenuItem.Name = "DeselectierenToolStripMenuItem"
        Me.DeselectierenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DeselectierenToolStripMenuItem.Text = "deselectieren"
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.LB4)
        Me.GB1.Controls.Add(Me.BT2)
        Me.GB1.Controls.Add(Me.Label3)
        Me.GB1.Controls.Add(Me.LBAnzahl)
        Me.GB1.Controls.Add(Me.Label5)
        Me.GB1.Controls.Add(Me.Label4)
        Me.GB1.Controls.Add(Me.LBDateiAnzahl)
        Me.GB1.Controls.Add(Me.BT3)
        Me.GB1.Location = New System.Drawing.Point(13, 100)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(1091, 90)
        Me.GB1.TabIndex = 20
        Me.GB1.TabStop = False
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB4.Location = New System.Drawing.Point(121, 45)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(230, 20)
        Me.LB4.TabIndex = 14
        Me.LB4.Text = "Zähle alle Dateien in diesen Ordnern:"
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.LB5)
        Me.GB2.Controls.Add(Me.LBFreikByte)
        Me.GB2.Controls.Add(Me.LBAnzahlSelect)
        Me.GB2.Controls.Add(Me.Label9)
        Me.GB2.Controls.Add(Me.Label8)
        Me.GB2.Controls.Add(Me.DTP)
        Me.GB2.Controls.Add(Me.Label2)
        Me.GB2.Controls.Add(Me.BT4)
        Me.GB2.Controls.Add(Me.BTStopp)
        Me.GB2.Controls.Add(Me.Label6)
        Me.GB2.Controls.Add(Me.LBFreierspeicher)
        Me.GB2.Location = New System.Drawing.Point(13, 193)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(1091, 82)
        Me.GB2.TabIndex = 21
        Me.GB2.TabStop = False
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB5.Location = New System.Drawing.Point(263, 48)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(93, 20)
        Me.LB5.TabIndex = 22
        Me.LB5.Text = "Dateien filtern:"
        '
        'LBFreikByte
        '
        Me.LBFreikByte.AutoSize = True
        Me.LBFreikByte.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBFreikByte.Location = New System.Drawing.Point(1028, 51)
        Me.LBFreikByte.Name = "LBFreikByte"
        Me.LBFreikByte.Size = New System.Drawing.Size(15, 16)
        Me.LBFreikByte.TabIndex = 21
        Me.LBFreikByte.Text = "0"
        '
        'LBAnzahlSelect
        '
        Me.LBAnzahlSelect.AutoSize = True
        Me.LBAnzahlSelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBAnzahlSelect.Location = New System.Drawing.Point(1028, 32)
        Me.LBAnzahlSelect.Name = "LBAnzahlSelect"
        Me.LBAnzahlSelect.Size = New System.Drawing.Size(15, 16)
        Me.LBAnzahlSelect.TabIndex = 20
        Me.LBAnzahlSelect.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(681, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(311, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Speicherplatz in kByte die freigemacht werden:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(765, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(227, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Anzahl der ausgewählten Dateien:"
        '
        'DateienLöschen
        '
        Me.DateienLöschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateienLöschen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateienLöschen.Location = New System.Drawing.Point(475, 713)
        Me.DateienLöschen.Name = "DateienLöschen"
        Me.DateienLöschen.Size = New System.Drawing.Size(239, 32)
        Me.DateienLöschen.TabIndex = 22
        Me.DateienLöschen.Text = "Schritt 5 : Dateien löschen"
        Me.DateienLöschen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1014, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(801, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 19)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "powered by:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(801, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(149, 19)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Max Mustermann"
        '
        'BT6
        '
        Me.BT6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT6.Location = New System.Drawing.Point(13, 751)
        Me.BT6.Name = "BT6"
        Me.BT6.Size = New System.Drawing.Size(1089, 38)
        Me.BT6.TabIndex = 23
        Me.BT6.Text = "Schritt 6 : leere Ordner  mit der Bezeichnung. OldVersions löschen"
        Me.BT6.UseVisualStyleBackColor = True
        Me.BT6.Visible = False
        '
        'OldVersions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 801)
        Me.Controls.Add(Me.BT6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DateienLöschen)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.AlleAuswählen)
        Me.Controls.Add(Me.keineAuswählen)
        Me.Controls.Add(Me.BTFehler)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BT1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1132, 751)
        Me.Name = "OldVersions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventor OldVersions"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTP As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BT2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.ListBox
    Friend WithEvents BTFehler As System.Windows.Forms.Button
    Friend WithEvents LBAnzahl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LBDateiAnzahl As System.Windows.Forms.Label
    Friend WithEvents BT3 As System.Windows.Forms.Button
    Friend WithEvents BT4 As System.Windows.Forms.Button
    Friend WithEvents BTStopp As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LBFreierspeicher As System.Windows.Forms.Label
    Friend WithEvents keineAuswählen As System.Windows.Forms.Button
    Friend WithEvents AlleAuswählen As System.Windows.Forms.Button
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeselectierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents DateienLöschen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LBFreikByte As System.Windows.Forms.Label
    Friend WithEvents LBAnzahlSelect As System.Windows.Forms.Label
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BT6 As System.Windows.Forms.Button
End Class
