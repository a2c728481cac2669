<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmode))
        Me.Label1 = New System.Windows.Forms.Label
        Me.panelmode = New System.Windows.Forms.Panel
        Me.rdoexam = New System.Windows.Forms.RadioButton
        Me.rdoprevreport = New System.Windows.Forms.RadioButton
        Me.lblquestid = New System.Windows.Forms.Label
        Me.cboqid = New System.Windows.Forms.ComboBox
        Me.butback = New System.Windows.Forms.Button
        Me.butexhibit = New System.Windows.Forms.Button
        Me.butexit = New System.Windows.Forms.Button
        Me.panelmode.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Please choose the mode and the question, and click Exhibit"
        '
        'panelmode
        '
        Me.panelmode.BackColor = System.Drawing.Color.GhostWhite
        Me.panelmode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelmode.Controls.Add(Me.rdoexam)
        Me.panelmode.Controls.Add(Me.rdoprevreport)
        Me.panelmode.Controls.Add(Me.lblquestid)
        Me.panelmode.Controls.Add(Me.cboqid)
        Me.panelmode.Location = New System.Drawing.Point(63, 55)
        Me.panelmode.Name = "panelmode"
        Me.panelmode.Size = New System.Drawing.Size(399, 126)
        Me.panelmode.TabIndex = 1
        '
        'rdoexam
        '
        Me.rdoexam.AutoSize = True
        Me.rdoexam.Checked = True
        Me.rdoexam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoexam.Location = New System.Drawing.Point(91, 15)
        Me.rdoexam.Name = "rdoexam"
        Me.rdoexam.Size = New System.Drawing.Size(100, 20)
        Me.rdoexam.TabIndex = 0
        Me.rdoexam.TabStop = True
        Me.rdoexam.Text = "Exam"
        Me.rdoexam.UseVisualStyleBackColor = True
        '
        'rdoprevreport
        '
        Me.rdoprevreport.AutoSize = True
        Me.rdoprevreport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoprevreport.Location = New System.Drawing.Point(91, 50)
        Me.rdoprevreport.Name = "rdoprevreport"
        Me.rdoprevreport.Size = New System.Drawing.Size(120, 20)
        Me.rdoprevreport.TabIndex = 1
        Me.rdoprevreport.Text = "Previous Report"
        Me.rdoprevreport.UseVisualStyleBackColor = True
        Me.rdoprevreport.Visible = False
        '
        'lblquestid
        '
        Me.lblquestid.AutoSize = True
        Me.lblquestid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblquestid.Location = New System.Drawing.Point(88, 88)
        Me.lblquestid.Name = "lblquestid"
        Me.lblquestid.Size = New System.Drawing.Size(81, 16)
        Me.lblquestid.TabIndex = 2
        Me.lblquestid.Text = "Question Id :"
        '
        'cboqid
        '
        Me.cboqid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboqid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboqid.Location = New System.Drawing.Point(180, 85)
        Me.cboqid.Name = "cboqid"
        Me.cboqid.Size = New System.Drawing.Size(100, 24)
        Me.cboqid.TabIndex = 3
        '
        'butback
        '
        Me.butback.AutoSize = True
        Me.butback.BackColor = System.Drawing.SystemColors.Control
        Me.butback.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butback.Location = New System.Drawing.Point(159, 195)
        Me.butback.MinimumSize = New System.Drawing.Size(97, 29)
        Me.butback.Name = "butback"
        Me.butback.Size = New System.Drawing.Size(97, 30)
        Me.butback.TabIndex = 2
        Me.butback.Text = "&Back"
        Me.butback.UseVisualStyleBackColor = False
        '
        'butexhibit
        '
        Me.butexhibit.AutoSize = True
        Me.butexhibit.BackColor = System.Drawing.SystemColors.Control
        Me.butexhibit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butexhibit.Location = New System.Drawing.Point(365, 195)
        Me.butexhibit.MinimumSize = New System.Drawing.Size(97, 29)
        Me.butexhibit.Name = "butexhibit"
        Me.butexhibit.Size = New System.Drawing.Size(97, 30)
        Me.butexhibit.TabIndex = 3
        Me.butexhibit.Text = "E&xhibit"
        Me.butexhibit.UseVisualStyleBackColor = False
        '
        'butexit
        '
        Me.butexit.AutoSize = True
        Me.butexit.BackColor = System.Drawing.SystemColors.Control
        Me.butexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butexit.Location = New System.Drawing.Point(262, 195)
        Me.butexit.MinimumSize = New System.Drawing.Size(97, 29)
        Me.butexit.Name = "butexit"
        Me.butexit.Size = New System.Drawing.Size(97, 30)
        Me.butexit.TabIndex = 4
        Me.butexit.Text = "Ex&it"
        Me.butexit.UseVisualStyleBackColor = False
        '
        'frmmode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(521, 261)
        Me.Controls.Add(Me.butexit)
        Me.Controls.Add(Me.butexhibit)
        Me.Controls.Add(Me.butback)
        Me.Controls.Add(Me.panelmode)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmmode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exam Simulator"
        Me.panelmode.ResumeLayout(False)
        Me.panelmode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents panelmode As System.Windows.Forms.Panel
    Friend WithEvents rdoexam As System.Windows.Forms.RadioButton
    Friend WithEvents rdoprevreport As System.Windows.Forms.RadioButton
    Friend WithEvents lblquestid As System.Windows.Forms.Label
    Friend WithEvents cboqid As System.Windows.Forms.ComboBox
    Friend WithEvents butback As System.Windows.Forms.Button
    Friend WithEvents butexhibit As System.Windows.Forms.Button
    Friend WithEvents butexit As System.Windows.Forms.Button
End Class
