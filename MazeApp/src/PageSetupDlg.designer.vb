Partial Class PageSetupDlg
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer = Nothing

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private pnlImage As System.Windows.Forms.Panel
    Private label2 As System.Windows.Forms.Label
    Private nudFooter As System.Windows.Forms.NumericUpDown
    Private label3 As System.Windows.Forms.Label
    Private nudLeft As System.Windows.Forms.NumericUpDown
    Private label4 As System.Windows.Forms.Label
    Private nudRight As System.Windows.Forms.NumericUpDown
    Private label5 As System.Windows.Forms.Label
    Private nudHeader As System.Windows.Forms.NumericUpDown
    Private btnOk As System.Windows.Forms.Button
    Private btnCancel As System.Windows.Forms.Button
    Private label9 As System.Windows.Forms.Label
    Private groupBox1 As System.Windows.Forms.GroupBox
    Private label1 As System.Windows.Forms.Label
    Private nudMazeTop As System.Windows.Forms.NumericUpDown
    Private label6 As System.Windows.Forms.Label
    Private nudMazeVertical As System.Windows.Forms.NumericUpDown
    Private label7 As System.Windows.Forms.Label
    Private nudMazeHorizontal As System.Windows.Forms.NumericUpDown
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlImage = New System.Windows.Forms.Panel()
        Me.label2 = New System.Windows.Forms.Label()
        Me.nudFooter = New System.Windows.Forms.NumericUpDown()
        Me.label3 = New System.Windows.Forms.Label()
        Me.nudLeft = New System.Windows.Forms.NumericUpDown()
        Me.label4 = New System.Windows.Forms.Label()
        Me.nudRight = New System.Windows.Forms.NumericUpDown()
        Me.label5 = New System.Windows.Forms.Label()
        Me.nudHeader = New System.Windows.Forms.NumericUpDown()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.label9 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.nudMazeTop = New System.Windows.Forms.NumericUpDown()
        Me.label6 = New System.Windows.Forms.Label()
        Me.nudMazeVertical = New System.Windows.Forms.NumericUpDown()
        Me.label7 = New System.Windows.Forms.Label()
        Me.nudMazeHorizontal = New System.Windows.Forms.NumericUpDown()
        CType(Me.nudFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.nudMazeTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMazeVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMazeHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlImage
        '
        Me.pnlImage.BackColor = System.Drawing.SystemColors.Control
        Me.pnlImage.Location = New System.Drawing.Point(114, 60)
        Me.pnlImage.Name = "pnlImage"
        Me.pnlImage.Size = New System.Drawing.Size(111, 145)
        Me.pnlImage.TabIndex = 15
        AddHandler Me.pnlImage.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.pnlImage_Paint)
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(12, 137)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(70, 13)
        Me.label2.TabIndex = 2
        Me.label2.Text = "&Pied de page"
        '
        'nudFooter
        '
        Me.nudFooter.Location = New System.Drawing.Point(15, 154)
        Me.nudFooter.Name = "nudFooter"
        Me.nudFooter.Size = New System.Drawing.Size(49, 20)
        Me.nudFooter.TabIndex = 3
        AddHandler Me.nudFooter.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudFooter.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(112, 9)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(45, 13)
        Me.label3.TabIndex = 4
        Me.label3.Text = "&Gauche"
        '
        'nudLeft
        '
        Me.nudLeft.Location = New System.Drawing.Point(115, 25)
        Me.nudLeft.Name = "nudLeft"
        Me.nudLeft.Size = New System.Drawing.Size(49, 20)
        Me.nudLeft.TabIndex = 5
        AddHandler Me.nudLeft.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudLeft.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(173, 9)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(35, 13)
        Me.label4.TabIndex = 6
        Me.label4.Text = "&Droite"
        '
        'nudRight
        '
        Me.nudRight.Location = New System.Drawing.Point(177, 25)
        Me.nudRight.Name = "nudRight"
        Me.nudRight.Size = New System.Drawing.Size(49, 20)
        Me.nudRight.TabIndex = 7
        AddHandler Me.nudRight.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudRight.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(12, 60)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(41, 13)
        Me.label5.TabIndex = 0
        Me.label5.Text = "&En-tête"
        '
        'nudHeader
        '
        Me.nudHeader.Location = New System.Drawing.Point(15, 76)
        Me.nudHeader.Name = "nudHeader"
        Me.nudHeader.Size = New System.Drawing.Size(49, 20)
        Me.nudHeader.TabIndex = 1
        AddHandler Me.nudHeader.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudHeader.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(87, 229)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 16
        Me.btnOk.Text = "&OK"
        Me.btnOk.UseVisualStyleBackColor = True
        AddHandler Me.btnOk.Click, New System.EventHandler(AddressOf Me.btnOk_Click)
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(176, 229)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "&Annuler"
        Me.btnCancel.UseVisualStyleBackColor = True
        AddHandler Me.btnCancel.Click, New System.EventHandler(AddressOf Me.btnCancel_Click)
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(12, 9)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(42, 16)
        Me.label9.TabIndex = 13
        Me.label9.Text = "[mm]"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.nudMazeTop)
        Me.groupBox1.Controls.Add(Me.label6)
        Me.groupBox1.Controls.Add(Me.nudMazeVertical)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.nudMazeHorizontal)
        Me.groupBox1.Location = New System.Drawing.Point(247, 60)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(80, 147)
        Me.groupBox1.TabIndex = 18
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Carré"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(12, 17)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(30, 13)
        Me.label1.TabIndex = 15
        Me.label1.Text = "&Haut"
        '
        'nudMazeTop
        '
        Me.nudMazeTop.Location = New System.Drawing.Point(15, 33)
        Me.nudMazeTop.Name = "nudMazeTop"
        Me.nudMazeTop.Size = New System.Drawing.Size(49, 20)
        Me.nudMazeTop.TabIndex = 16
        AddHandler Me.nudMazeTop.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudMazeTop.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(12, 56)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(48, 13)
        Me.label6.TabIndex = 17
        Me.label6.Text = "&Verticale"
        '
        'nudMazeVertical
        '
        Me.nudMazeVertical.Location = New System.Drawing.Point(15, 72)
        Me.nudMazeVertical.Name = "nudMazeVertical"
        Me.nudMazeVertical.Size = New System.Drawing.Size(49, 20)
        Me.nudMazeVertical.TabIndex = 18
        AddHandler Me.nudMazeVertical.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudMazeVertical.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(12, 95)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(60, 13)
        Me.label7.TabIndex = 19
        Me.label7.Text = "Hori&zontale"
        '
        'nudMazeHorizontal
        '
        Me.nudMazeHorizontal.Location = New System.Drawing.Point(15, 111)
        Me.nudMazeHorizontal.Name = "nudMazeHorizontal"
        Me.nudMazeHorizontal.Size = New System.Drawing.Size(49, 20)
        Me.nudMazeHorizontal.TabIndex = 20
        AddHandler Me.nudMazeHorizontal.Leave, New System.EventHandler(AddressOf Me.FocusLeave)
        AddHandler Me.nudMazeHorizontal.Enter, New System.EventHandler(AddressOf Me.FocusEnter)
        '
        'PageSetupDlg
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(339, 266)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.pnlImage)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.nudFooter)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.nudLeft)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.nudRight)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.nudHeader)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PageSetupDlg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mise en page"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.PageSetupDlg_Load)
        CType(Me.nudFooter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.nudMazeTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMazeVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMazeHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
