<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmaclrule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmaclrule))
        Me.lblaclnum = New System.Windows.Forms.Label()
        Me.nudaclnum = New System.Windows.Forms.NumericUpDown()
        Me.rdopermit = New System.Windows.Forms.RadioButton()
        Me.rdodeny = New System.Windows.Forms.RadioButton()
        Me.lblsrcip = New System.Windows.Forms.Label()
        Me.txtsrcip = New System.Windows.Forms.TextBox()
        Me.lblwildcard = New System.Windows.Forms.Label()
        Me.txtwildcard = New System.Windows.Forms.TextBox()
        Me.butok = New System.Windows.Forms.Button()
        Me.butcancel = New System.Windows.Forms.Button()
        CType(Me.nudaclnum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblaclnum
        '
        Me.lblaclnum.AutoSize = True
        Me.lblaclnum.Text = "Access List Number"
        Me.lblaclnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaclnum.Location = New System.Drawing.Point(21, 23)
        Me.lblaclnum.Name = "lblaclnum"
        Me.lblaclnum.Size = New System.Drawing.Size(120, 16)
        Me.lblaclnum.TabIndex = 0
        '
        'nudaclnum
        '
        Me.nudaclnum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudaclnum.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudaclnum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudaclnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudaclnum.Location = New System.Drawing.Point(190, 20)
        Me.nudaclnum.Name = "nudaclnum"
        Me.nudaclnum.Size = New System.Drawing.Size(60, 22)
        Me.nudaclnum.TabIndex = 1
        '
        'rdopermit
        '
        Me.rdopermit.AutoSize = True
        Me.rdopermit.Checked = True
        Me.rdopermit.TabStop = True
        Me.rdopermit.Text = "permit"
        Me.rdopermit.UseVisualStyleBackColor = True
        Me.rdopermit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdopermit.Location = New System.Drawing.Point(190, 55)
        Me.rdopermit.Name = "rdopermit"
        Me.rdopermit.Size = New System.Drawing.Size(80, 20)
        Me.rdopermit.TabIndex = 2
        '
        'rdodeny
        '
        Me.rdodeny.AutoSize = True
        Me.rdodeny.Text = "deny"
        Me.rdodeny.UseVisualStyleBackColor = True
        Me.rdodeny.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdodeny.Location = New System.Drawing.Point(280, 55)
        Me.rdodeny.Name = "rdodeny"
        Me.rdodeny.Size = New System.Drawing.Size(80, 20)
        Me.rdodeny.TabIndex = 3
        '
        'lblsrcip
        '
        Me.lblsrcip.AutoSize = True
        Me.lblsrcip.Text = "Source Address"
        Me.lblsrcip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsrcip.Location = New System.Drawing.Point(21, 93)
        Me.lblsrcip.Name = "lblsrcip"
        Me.lblsrcip.Size = New System.Drawing.Size(120, 16)
        Me.lblsrcip.TabIndex = 4
        '
        'txtsrcip
        '
        Me.txtsrcip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsrcip.Location = New System.Drawing.Point(190, 90)
        Me.txtsrcip.Name = "txtsrcip"
        Me.txtsrcip.Size = New System.Drawing.Size(200, 22)
        Me.txtsrcip.TabIndex = 5
        '
        'lblwildcard
        '
        Me.lblwildcard.AutoSize = True
        Me.lblwildcard.Text = "Wildcard Mask"
        Me.lblwildcard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwildcard.Location = New System.Drawing.Point(21, 128)
        Me.lblwildcard.Name = "lblwildcard"
        Me.lblwildcard.Size = New System.Drawing.Size(120, 16)
        Me.lblwildcard.TabIndex = 6
        '
        'txtwildcard
        '
        Me.txtwildcard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwildcard.Location = New System.Drawing.Point(190, 125)
        Me.txtwildcard.Name = "txtwildcard"
        Me.txtwildcard.Size = New System.Drawing.Size(200, 22)
        Me.txtwildcard.TabIndex = 7
        '
        'butok
        '
        Me.butok.Text = "OK"
        Me.butok.UseVisualStyleBackColor = True
        Me.butok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butok.Location = New System.Drawing.Point(246, 165)
        Me.butok.Name = "butok"
        Me.butok.Size = New System.Drawing.Size(69, 31)
        Me.butok.TabIndex = 8
        '
        'butcancel
        '
        Me.butcancel.Text = "Cancel"
        Me.butcancel.UseVisualStyleBackColor = True
        Me.butcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butcancel.Location = New System.Drawing.Point(321, 165)
        Me.butcancel.Name = "butcancel"
        Me.butcancel.Size = New System.Drawing.Size(69, 31)
        Me.butcancel.TabIndex = 9
        '
        'frmaclrule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(414, 212)
        Me.Controls.Add(Me.butcancel)
        Me.Controls.Add(Me.butok)
        Me.Controls.Add(Me.txtwildcard)
        Me.Controls.Add(Me.lblwildcard)
        Me.Controls.Add(Me.txtsrcip)
        Me.Controls.Add(Me.lblsrcip)
        Me.Controls.Add(Me.rdodeny)
        Me.Controls.Add(Me.rdopermit)
        Me.Controls.Add(Me.nudaclnum)
        Me.Controls.Add(Me.lblaclnum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmaclrule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Access Rule"
        CType(Me.nudaclnum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblaclnum As System.Windows.Forms.Label
    Friend WithEvents nudaclnum As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdopermit As System.Windows.Forms.RadioButton
    Friend WithEvents rdodeny As System.Windows.Forms.RadioButton
    Friend WithEvents lblsrcip As System.Windows.Forms.Label
    Friend WithEvents txtsrcip As System.Windows.Forms.TextBox
    Friend WithEvents lblwildcard As System.Windows.Forms.Label
    Friend WithEvents txtwildcard As System.Windows.Forms.TextBox
    Friend WithEvents butok As System.Windows.Forms.Button
    Friend WithEvents butcancel As System.Windows.Forms.Button
End Class
