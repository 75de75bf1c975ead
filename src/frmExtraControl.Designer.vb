<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExtraControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExtraControl))
        Me.lblYQOA = New System.Windows.Forms.Label()
        Me.lblYIOA = New System.Windows.Forms.Label()
        Me.chkExtraControl2 = New System.Windows.Forms.CheckBox()
        Me.chkExtraControl1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAllSelected = New System.Windows.Forms.Button()
        Me.btnAllUnSelected = New System.Windows.Forms.Button()
        Me.chkExtraControl7 = New System.Windows.Forms.CheckBox()
        Me.chkExtraControl8 = New System.Windows.Forms.CheckBox()
        Me.chkExtraControl5 = New System.Windows.Forms.CheckBox()
        Me.chkExtraControl6 = New System.Windows.Forms.CheckBox()
        Me.chkExtraControl3 = New System.Windows.Forms.CheckBox()
        Me.chkExtraControl4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblYQOA
        '
        Me.lblYQOA.AutoSize = True
        Me.lblYQOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYQOA.Location = New System.Drawing.Point(400, 232)
        Me.lblYQOA.Name = "lblYQOA"
        Me.lblYQOA.Size = New System.Drawing.Size(209, 16)
        Me.lblYQOA.TabIndex = 326
        Me.lblYQOA.Text = "Unselected: Mother Board Control"
        '
        'lblYIOA
        '
        Me.lblYIOA.AutoSize = True
        Me.lblYIOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYIOA.Location = New System.Drawing.Point(400, 209)
        Me.lblYIOA.Name = "lblYIOA"
        Me.lblYIOA.Size = New System.Drawing.Size(161, 16)
        Me.lblYIOA.TabIndex = 325
        Me.lblYIOA.Text = "Selected: External Control"
        '
        'chkExtraControl2
        '
        Me.chkExtraControl2.AutoSize = True
        Me.chkExtraControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl2.Location = New System.Drawing.Point(28, 67)
        Me.chkExtraControl2.Name = "chkExtraControl2"
        Me.chkExtraControl2.Size = New System.Drawing.Size(68, 20)
        Me.chkExtraControl2.TabIndex = 328
        Me.chkExtraControl2.Text = "GC-XQ"
        Me.chkExtraControl2.UseVisualStyleBackColor = True
        '
        'chkExtraControl1
        '
        Me.chkExtraControl1.AutoSize = True
        Me.chkExtraControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl1.Location = New System.Drawing.Point(28, 41)
        Me.chkExtraControl1.Name = "chkExtraControl1"
        Me.chkExtraControl1.Size = New System.Drawing.Size(61, 20)
        Me.chkExtraControl1.TabIndex = 327
        Me.chkExtraControl1.Text = "GC-XI"
        Me.chkExtraControl1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnAllSelected)
        Me.GroupBox1.Controls.Add(Me.btnAllUnSelected)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl7)
        Me.GroupBox1.Controls.Add(Me.lblYIOA)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl8)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl5)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl6)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl3)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl4)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl1)
        Me.GroupBox1.Controls.Add(Me.chkExtraControl2)
        Me.GroupBox1.Controls.Add(Me.lblYQOA)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(612, 262)
        Me.GroupBox1.TabIndex = 335
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.Location = New System.Drawing.Point(180, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 16)
        Me.Label10.TabIndex = 346
        Me.Label10.Text = "J21        EXT_OA_YQ"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.Location = New System.Drawing.Point(180, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 16)
        Me.Label9.TabIndex = 345
        Me.Label9.Text = "J20        EXT_OA_YI"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.Location = New System.Drawing.Point(180, 180)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 16)
        Me.Label8.TabIndex = 344
        Me.Label8.Text = "J19        EXT_OA_XQ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.Location = New System.Drawing.Point(180, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 16)
        Me.Label7.TabIndex = 343
        Me.Label7.Text = "J18        EXT_OA_XI"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.Location = New System.Drawing.Point(179, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 16)
        Me.Label6.TabIndex = 342
        Me.Label6.Text = "J17        EXT_GC_YQ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(179, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 16)
        Me.Label5.TabIndex = 341
        Me.Label5.Text = "J16        EXT_GC_YI"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(179, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 16)
        Me.Label4.TabIndex = 340
        Me.Label4.Text = "J15        EXT_GC_XQ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(179, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 16)
        Me.Label3.TabIndex = 339
        Me.Label3.Text = "J14        EXT_GC_XI"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 16)
        Me.Label2.TabIndex = 338
        Me.Label2.Text = "Control Option"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(179, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 16)
        Me.Label1.TabIndex = 337
        Me.Label1.Text = "External Input Pin Name"
        '
        'btnAllSelected
        '
        Me.btnAllSelected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAllSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllSelected.Location = New System.Drawing.Point(403, 143)
        Me.btnAllSelected.Name = "btnAllSelected"
        Me.btnAllSelected.Size = New System.Drawing.Size(127, 26)
        Me.btnAllSelected.TabIndex = 336
        Me.btnAllSelected.Text = "All Selected"
        Me.btnAllSelected.UseVisualStyleBackColor = True
        '
        'btnAllUnSelected
        '
        Me.btnAllUnSelected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAllUnSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllUnSelected.Location = New System.Drawing.Point(403, 175)
        Me.btnAllUnSelected.Name = "btnAllUnSelected"
        Me.btnAllUnSelected.Size = New System.Drawing.Size(127, 26)
        Me.btnAllUnSelected.TabIndex = 335
        Me.btnAllUnSelected.Text = "All UnSelected"
        Me.btnAllUnSelected.UseVisualStyleBackColor = True
        '
        'chkExtraControl7
        '
        Me.chkExtraControl7.AutoSize = True
        Me.chkExtraControl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl7.Location = New System.Drawing.Point(28, 205)
        Me.chkExtraControl7.Name = "chkExtraControl7"
        Me.chkExtraControl7.Size = New System.Drawing.Size(62, 20)
        Me.chkExtraControl7.TabIndex = 333
        Me.chkExtraControl7.Text = "OA-YI"
        Me.chkExtraControl7.UseVisualStyleBackColor = True
        '
        'chkExtraControl8
        '
        Me.chkExtraControl8.AutoSize = True
        Me.chkExtraControl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl8.Location = New System.Drawing.Point(28, 231)
        Me.chkExtraControl8.Name = "chkExtraControl8"
        Me.chkExtraControl8.Size = New System.Drawing.Size(69, 20)
        Me.chkExtraControl8.TabIndex = 334
        Me.chkExtraControl8.Text = "OA-YQ"
        Me.chkExtraControl8.UseVisualStyleBackColor = True
        '
        'chkExtraControl5
        '
        Me.chkExtraControl5.AutoSize = True
        Me.chkExtraControl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl5.Location = New System.Drawing.Point(28, 153)
        Me.chkExtraControl5.Name = "chkExtraControl5"
        Me.chkExtraControl5.Size = New System.Drawing.Size(61, 20)
        Me.chkExtraControl5.TabIndex = 331
        Me.chkExtraControl5.Text = "OA-XI"
        Me.chkExtraControl5.UseVisualStyleBackColor = True
        '
        'chkExtraControl6
        '
        Me.chkExtraControl6.AutoSize = True
        Me.chkExtraControl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl6.Location = New System.Drawing.Point(28, 179)
        Me.chkExtraControl6.Name = "chkExtraControl6"
        Me.chkExtraControl6.Size = New System.Drawing.Size(68, 20)
        Me.chkExtraControl6.TabIndex = 332
        Me.chkExtraControl6.Text = "OA-XQ"
        Me.chkExtraControl6.UseVisualStyleBackColor = True
        '
        'chkExtraControl3
        '
        Me.chkExtraControl3.AutoSize = True
        Me.chkExtraControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl3.Location = New System.Drawing.Point(28, 93)
        Me.chkExtraControl3.Name = "chkExtraControl3"
        Me.chkExtraControl3.Size = New System.Drawing.Size(62, 20)
        Me.chkExtraControl3.TabIndex = 329
        Me.chkExtraControl3.Text = "GC-YI"
        Me.chkExtraControl3.UseVisualStyleBackColor = True
        '
        'chkExtraControl4
        '
        Me.chkExtraControl4.AutoSize = True
        Me.chkExtraControl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkExtraControl4.Location = New System.Drawing.Point(28, 119)
        Me.chkExtraControl4.Name = "chkExtraControl4"
        Me.chkExtraControl4.Size = New System.Drawing.Size(69, 20)
        Me.chkExtraControl4.TabIndex = 330
        Me.chkExtraControl4.Text = "GC-YQ"
        Me.chkExtraControl4.UseVisualStyleBackColor = True
        '
        'frmExtraControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 277)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExtraControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "External Input Pin on Mother Board"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblYQOA As System.Windows.Forms.Label
    Friend WithEvents lblYIOA As System.Windows.Forms.Label
    Friend WithEvents chkExtraControl2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtraControl1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkExtraControl7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtraControl8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtraControl5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtraControl6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtraControl3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtraControl4 As System.Windows.Forms.CheckBox
    Friend WithEvents btnAllSelected As System.Windows.Forms.Button
    Friend WithEvents btnAllUnSelected As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
