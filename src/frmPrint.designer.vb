<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrint))
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckbDateTime = New System.Windows.Forms.CheckBox()
        Me.ckbLogoUnten = New System.Windows.Forms.CheckBox()
        Me.ckbLogo = New System.Windows.Forms.CheckBox()
        Me.ckbSeitennummern = New System.Windows.Forms.CheckBox()
        Me.ckbDruckbereich = New System.Windows.Forms.CheckBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.grbStandarddrucker = New System.Windows.Forms.GroupBox()
        Me.cboStandarddrucker = New System.Windows.Forms.ComboBox()
        Me.btnSeiteneinstellungen = New System.Windows.Forms.Button()
        Me.btnDruckereinstellungen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.btnDruckvorschau = New System.Windows.Forms.Button()
        Me.btnDrucken = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.grbStandarddrucker.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(48, 36)
        Me.ToolStripLabel1.Text = "Drucker:"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(160, 21)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckbDateTime)
        Me.GroupBox1.Controls.Add(Me.ckbLogoUnten)
        Me.GroupBox1.Controls.Add(Me.ckbLogo)
        Me.GroupBox1.Controls.Add(Me.ckbSeitennummern)
        Me.GroupBox1.Controls.Add(Me.ckbDruckbereich)
        Me.GroupBox1.Location = New System.Drawing.Point(143, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 134)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Anzeigen:"
        '
        'ckbDateTime
        '
        Me.ckbDateTime.AutoSize = True
        Me.ckbDateTime.Checked = True
        Me.ckbDateTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbDateTime.Location = New System.Drawing.Point(6, 107)
        Me.ckbDateTime.Name = "ckbDateTime"
        Me.ckbDateTime.Size = New System.Drawing.Size(87, 17)
        Me.ckbDateTime.TabIndex = 4
        Me.ckbDateTime.Text = "Datum + Zeit"
        Me.ckbDateTime.UseVisualStyleBackColor = True
        '
        'ckbLogoUnten
        '
        Me.ckbLogoUnten.AutoSize = True
        Me.ckbLogoUnten.Checked = True
        Me.ckbLogoUnten.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbLogoUnten.Location = New System.Drawing.Point(6, 88)
        Me.ckbLogoUnten.Name = "ckbLogoUnten"
        Me.ckbLogoUnten.Size = New System.Drawing.Size(112, 17)
        Me.ckbLogoUnten.TabIndex = 3
        Me.ckbLogoUnten.Text = "Logo unten rechts"
        Me.ckbLogoUnten.UseVisualStyleBackColor = True
        '
        'ckbLogo
        '
        Me.ckbLogo.AutoSize = True
        Me.ckbLogo.Checked = True
        Me.ckbLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbLogo.Location = New System.Drawing.Point(6, 65)
        Me.ckbLogo.Name = "ckbLogo"
        Me.ckbLogo.Size = New System.Drawing.Size(101, 17)
        Me.ckbLogo.TabIndex = 2
        Me.ckbLogo.Text = "Logo oben links"
        Me.ckbLogo.UseVisualStyleBackColor = True
        '
        'ckbSeitennummern
        '
        Me.ckbSeitennummern.AutoSize = True
        Me.ckbSeitennummern.Checked = True
        Me.ckbSeitennummern.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbSeitennummern.Location = New System.Drawing.Point(6, 42)
        Me.ckbSeitennummern.Name = "ckbSeitennummern"
        Me.ckbSeitennummern.Size = New System.Drawing.Size(99, 17)
        Me.ckbSeitennummern.TabIndex = 1
        Me.ckbSeitennummern.Text = "Seitennummern"
        Me.ckbSeitennummern.UseVisualStyleBackColor = True
        '
        'ckbDruckbereich
        '
        Me.ckbDruckbereich.AutoSize = True
        Me.ckbDruckbereich.Checked = True
        Me.ckbDruckbereich.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbDruckbereich.Location = New System.Drawing.Point(6, 19)
        Me.ckbDruckbereich.Name = "ckbDruckbereich"
        Me.ckbDruckbereich.Size = New System.Drawing.Size(90, 17)
        Me.ckbDruckbereich.TabIndex = 0
        Me.ckbDruckbereich.Text = "Druckbereich"
        Me.ckbDruckbereich.UseVisualStyleBackColor = True
        '
        'grbStandarddrucker
        '
        Me.grbStandarddrucker.Controls.Add(Me.cboStandarddrucker)
        Me.grbStandarddrucker.Location = New System.Drawing.Point(12, 12)
        Me.grbStandarddrucker.Name = "grbStandarddrucker"
        Me.grbStandarddrucker.Size = New System.Drawing.Size(283, 54)
        Me.grbStandarddrucker.TabIndex = 5
        Me.grbStandarddrucker.TabStop = False
        Me.grbStandarddrucker.Text = "Drucker"
        '
        'cboStandarddrucker
        '
        Me.cboStandarddrucker.FormattingEnabled = True
        Me.cboStandarddrucker.Location = New System.Drawing.Point(12, 19)
        Me.cboStandarddrucker.Name = "cboStandarddrucker"
        Me.cboStandarddrucker.Size = New System.Drawing.Size(263, 21)
        Me.cboStandarddrucker.TabIndex = 0
        '
        'btnSeiteneinstellungen
        '
        Me.btnSeiteneinstellungen.Location = New System.Drawing.Point(69, 24)
        Me.btnSeiteneinstellungen.Name = "btnSeiteneinstellungen"
        Me.btnSeiteneinstellungen.Size = New System.Drawing.Size(42, 34)
        Me.btnSeiteneinstellungen.TabIndex = 6
        Me.btnSeiteneinstellungen.Text = "Seite"
        Me.ToolTip1.SetToolTip(Me.btnSeiteneinstellungen, "Seiteneinstellungen")
        Me.btnSeiteneinstellungen.UseVisualStyleBackColor = True
        '
        'btnDruckereinstellungen
        '
        Me.btnDruckereinstellungen.Location = New System.Drawing.Point(6, 24)
        Me.btnDruckereinstellungen.Name = "btnDruckereinstellungen"
        Me.btnDruckereinstellungen.Size = New System.Drawing.Size(57, 34)
        Me.btnDruckereinstellungen.TabIndex = 7
        Me.btnDruckereinstellungen.Text = "Drucker"
        Me.ToolTip1.SetToolTip(Me.btnDruckereinstellungen, "Druckereinstelungen")
        Me.btnDruckereinstellungen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Fakultät.My.Resources.Resources._00_DorlaBex_transp_114x124
        Me.PictureBox1.Location = New System.Drawing.Point(12, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(124, 134)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDruckereinstellungen)
        Me.GroupBox2.Controls.Add(Me.btnSeiteneinstellungen)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 212)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(124, 69)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Einstellungen:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnSchliessen)
        Me.GroupBox3.Controls.Add(Me.btnDruckvorschau)
        Me.GroupBox3.Controls.Add(Me.btnDrucken)
        Me.GroupBox3.Location = New System.Drawing.Point(143, 212)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(152, 69)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'btnSchliessen
        '
        Me.btnSchliessen.Image = Global.Fakultät.My.Resources.Resources._31_End_32x32
        Me.btnSchliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSchliessen.Location = New System.Drawing.Point(6, 16)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(42, 42)
        Me.btnSchliessen.TabIndex = 12
        Me.btnSchliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnSchliessen, "Schließen")
        Me.btnSchliessen.UseVisualStyleBackColor = True
        '
        'btnDruckvorschau
        '
        Me.btnDruckvorschau.Image = Global.Fakultät.My.Resources.Resources._51_SideView_32x32
        Me.btnDruckvorschau.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDruckvorschau.Location = New System.Drawing.Point(102, 16)
        Me.btnDruckvorschau.Name = "btnDruckvorschau"
        Me.btnDruckvorschau.Size = New System.Drawing.Size(42, 42)
        Me.btnDruckvorschau.TabIndex = 11
        Me.btnDruckvorschau.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnDruckvorschau, "Vorschau")
        Me.btnDruckvorschau.UseVisualStyleBackColor = True
        '
        'btnDrucken
        '
        Me.btnDrucken.Image = Global.Fakultät.My.Resources.Resources._34_Print_32x32
        Me.btnDrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDrucken.Location = New System.Drawing.Point(54, 16)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(42, 42)
        Me.btnDrucken.TabIndex = 10
        Me.btnDrucken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnDrucken, "Drucken")
        Me.btnDrucken.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.Fakultät.My.Resources.Resources._52_StrichFace_32x32
        Me.PictureBox2.Location = New System.Drawing.Point(311, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 291)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grbStandarddrucker)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrint"
        Me.Text = "                            Drucken"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbStandarddrucker.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbSeitennummern As System.Windows.Forms.CheckBox
    Friend WithEvents ckbDruckbereich As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grbStandarddrucker As System.Windows.Forms.GroupBox
    Friend WithEvents cboStandarddrucker As System.Windows.Forms.ComboBox
    Friend WithEvents ckbDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLogoUnten As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLogo As System.Windows.Forms.CheckBox
    Friend WithEvents btnSeiteneinstellungen As System.Windows.Forms.Button
    Friend WithEvents btnDruckereinstellungen As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents btnDruckvorschau As System.Windows.Forms.Button
    Friend WithEvents btnDrucken As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
