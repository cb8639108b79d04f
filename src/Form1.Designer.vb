<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBerechnen = New System.Windows.Forms.Button
        Me.lblSekunden = New System.Windows.Forms.Label
        Me.lblErgebnis = New System.Windows.Forms.Label
        Me.lblZahl = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.nviZahl = New NumValueInputLib.NumValueInput
        Me.rtbAusgabe = New System.Windows.Forms.RichTextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBerechnen)
        Me.GroupBox1.Controls.Add(Me.lblSekunden)
        Me.GroupBox1.Controls.Add(Me.lblErgebnis)
        Me.GroupBox1.Controls.Add(Me.lblZahl)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.nviZahl)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(0, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(634, 90)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'btnBerechnen
        '
        Me.btnBerechnen.Image = My.Resources.Resources._36_OK_32x32
        Me.btnBerechnen.Location = New System.Drawing.Point(83, 19)
        Me.btnBerechnen.Name = "btnBerechnen"
        Me.btnBerechnen.Size = New System.Drawing.Size(48, 48)
        Me.btnBerechnen.TabIndex = 9
        Me.btnBerechnen.UseVisualStyleBackColor = True
        '
        'lblSekunden
        '
        Me.lblSekunden.AutoSize = True
        Me.lblSekunden.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSekunden.ForeColor = System.Drawing.Color.Blue
        Me.lblSekunden.Location = New System.Drawing.Point(572, 41)
        Me.lblSekunden.Name = "lblSekunden"
        Me.lblSekunden.Size = New System.Drawing.Size(16, 18)
        Me.lblSekunden.TabIndex = 8
        Me.lblSekunden.Text = "s"
        '
        'lblErgebnis
        '
        Me.lblErgebnis.AutoSize = True
        Me.lblErgebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErgebnis.Location = New System.Drawing.Point(146, 41)
        Me.lblErgebnis.Name = "lblErgebnis"
        Me.lblErgebnis.Size = New System.Drawing.Size(15, 18)
        Me.lblErgebnis.TabIndex = 7
        Me.lblErgebnis.Text = "x"
        '
        'lblZahl
        '
        Me.lblZahl.AutoSize = True
        Me.lblZahl.Location = New System.Drawing.Point(7, 19)
        Me.lblZahl.Name = "lblZahl"
        Me.lblZahl.Size = New System.Drawing.Size(63, 13)
        Me.lblZahl.TabIndex = 6
        Me.lblZahl.Text = "Dezimalzahl"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(149, 19)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(475, 13)
        Me.ProgressBar1.TabIndex = 5
        '
        'nviZahl
        '
        Me.nviZahl.CalculateExact = True
        Me.nviZahl.Decimale = 0
        Me.nviZahl.ErrorColor = System.Drawing.Color.Red
        Me.nviZahl.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.nviZahl.ErrorMsg = "Nur numerische Eingaben!"
        Me.nviZahl.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.nviZahl.ErrorMsgTitle = "Eingabefehler"
        Me.nviZahl.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.nviZahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nviZahl.Location = New System.Drawing.Point(10, 41)
        Me.nviZahl.MaximumValue = 3000
        Me.nviZahl.MinimumValue = 1
        Me.nviZahl.Name = "nviZahl"
        Me.nviZahl.NegativColor = System.Drawing.Color.Red
        Me.nviZahl.NegativValue = True
        Me.nviZahl.NumValue = 0
        Me.nviZahl.Size = New System.Drawing.Size(60, 24)
        Me.nviZahl.TabIndex = 3
        Me.nviZahl.Text = "0"
        Me.nviZahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nviZahl.ToolTip = "Nur numerische Eingaben"
        '
        'rtbAusgabe
        '
        Me.rtbAusgabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAusgabe.Location = New System.Drawing.Point(0, 141)
        Me.rtbAusgabe.Name = "rtbAusgabe"
        Me.rtbAusgabe.Size = New System.Drawing.Size(634, 407)
        Me.rtbAusgabe.TabIndex = 4
        Me.rtbAusgabe.Text = ""
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(635, 39)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources._31_End_32x32
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Programm beenden"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources._34_Print_32x32
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Drucken"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources._35_Help_32x32
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Information"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 549)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.rtbAusgabe)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Berechnung der Fakultät mit voller Zellenzahl, auch für sehr große Zahlen!"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents nviZahl As NumValueInputLib.NumValueInput
    Private WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents rtbAusgabe As System.Windows.Forms.RichTextBox
    Friend WithEvents lblZahl As System.Windows.Forms.Label
    Friend WithEvents lblErgebnis As System.Windows.Forms.Label
    Friend WithEvents lblSekunden As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBerechnen As System.Windows.Forms.Button

End Class
