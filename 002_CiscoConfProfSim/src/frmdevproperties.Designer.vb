<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdevproperties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdevproperties))
        Me.lblhostname = New System.Windows.Forms.Label()
        Me.txthostname = New System.Windows.Forms.TextBox()
        Me.lblbanner = New System.Windows.Forms.Label()
        Me.txtbanner = New System.Windows.Forms.TextBox()
        Me.lblsecretpass = New System.Windows.Forms.Label()
        Me.txtsecretpass = New System.Windows.Forms.TextBox()
        Me.butok = New System.Windows.Forms.Button()
        Me.butcancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblhostname
        '
        Me.lblhostname.AutoSize = True
        Me.lblhostname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhostname.Location = New System.Drawing.Point(21, 23)
        Me.lblhostname.Name = "lblhostname"
        Me.lblhostname.Size = New System.Drawing.Size(75, 16)
        Me.lblhostname.TabIndex = 0
        Me.lblhostname.Text = "Host Name"
        '
        'txthostname
        '
        Me.txthostname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthostname.Location = New System.Drawing.Point(190, 20)
        Me.txthostname.Name = "txthostname"
        Me.txthostname.Size = New System.Drawing.Size(200, 22)
        Me.txthostname.TabIndex = 1
        '
        'lblbanner
        '
        Me.lblbanner.AutoSize = True
        Me.lblbanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbanner.Location = New System.Drawing.Point(21, 58)
        Me.lblbanner.Name = "lblbanner"
        Me.lblbanner.Size = New System.Drawing.Size(53, 16)
        Me.lblbanner.TabIndex = 2
        Me.lblbanner.Text = "Banner"
        '
        'txtbanner
        '
        Me.txtbanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbanner.Location = New System.Drawing.Point(190, 55)
        Me.txtbanner.Name = "txtbanner"
        Me.txtbanner.Size = New System.Drawing.Size(200, 22)
        Me.txtbanner.TabIndex = 3
        '
        'lblsecretpass
        '
        Me.lblsecretpass.AutoSize = True
        Me.lblsecretpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsecretpass.Location = New System.Drawing.Point(21, 93)
        Me.lblsecretpass.Name = "lblsecretpass"
        Me.lblsecretpass.Size = New System.Drawing.Size(160, 16)
        Me.lblsecretpass.TabIndex = 4
        Me.lblsecretpass.Text = "Enable Secret Password"
        '
        'txtsecretpass
        '
        Me.txtsecretpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsecretpass.Location = New System.Drawing.Point(190, 90)
        Me.txtsecretpass.Name = "txtsecretpass"
        Me.txtsecretpass.Size = New System.Drawing.Size(200, 22)
        Me.txtsecretpass.TabIndex = 5
        '
        'butok
        '
        Me.butok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butok.Location = New System.Drawing.Point(246, 130)
        Me.butok.Name = "butok"
        Me.butok.Size = New System.Drawing.Size(69, 31)
        Me.butok.TabIndex = 6
        Me.butok.Text = "OK"
        Me.butok.UseVisualStyleBackColor = True
        '
        'butcancel
        '
        Me.butcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butcancel.Location = New System.Drawing.Point(321, 130)
        Me.butcancel.Name = "butcancel"
        Me.butcancel.Size = New System.Drawing.Size(69, 31)
        Me.butcancel.TabIndex = 7
        Me.butcancel.Text = "Cancel"
        Me.butcancel.UseVisualStyleBackColor = True
        '
        'frmdevproperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(414, 177)
        Me.Controls.Add(Me.butcancel)
        Me.Controls.Add(Me.butok)
        Me.Controls.Add(Me.txtsecretpass)
        Me.Controls.Add(Me.lblsecretpass)
        Me.Controls.Add(Me.txtbanner)
        Me.Controls.Add(Me.lblbanner)
        Me.Controls.Add(Me.txthostname)
        Me.Controls.Add(Me.lblhostname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmdevproperties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblhostname As System.Windows.Forms.Label
    Friend WithEvents txthostname As System.Windows.Forms.TextBox
    Friend WithEvents lblbanner As System.Windows.Forms.Label
    Friend WithEvents txtbanner As System.Windows.Forms.TextBox
    Friend WithEvents lblsecretpass As System.Windows.Forms.Label
    Friend WithEvents txtsecretpass As System.Windows.Forms.TextBox
    Friend WithEvents butok As System.Windows.Forms.Button
    Friend WithEvents butcancel As System.Windows.Forms.Button
End Class
