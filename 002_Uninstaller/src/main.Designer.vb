<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnuninstall = New System.Windows.Forms.Button()
        Me.pnltitle = New System.Windows.Forms.Panel()
        Me.lbltitlesinfo = New System.Windows.Forms.Label()
        Me.lbltitle = New System.Windows.Forms.Label()
        Me.lblpath = New System.Windows.Forms.Label()
        Me.pnltitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblinfo
        '
        Me.lblinfo.AutoSize = True
        Me.lblinfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfo.Location = New System.Drawing.Point(12, 175)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(231, 15)
        Me.lblinfo.TabIndex = 10
        Me.lblinfo.Text = "Uninstaller designed by: Sam Carter."
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(299, 121)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 39)
        Me.btncancel.TabIndex = 16
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btnuninstall
        '
        Me.btnuninstall.Location = New System.Drawing.Point(207, 121)
        Me.btnuninstall.Name = "btnuninstall"
        Me.btnuninstall.Size = New System.Drawing.Size(75, 39)
        Me.btnuninstall.TabIndex = 15
        Me.btnuninstall.Text = "Uninstall"
        Me.btnuninstall.UseVisualStyleBackColor = True
        '
        'pnltitle
        '
        Me.pnltitle.BackColor = System.Drawing.Color.White
        Me.pnltitle.Controls.Add(Me.lbltitlesinfo)
        Me.pnltitle.Controls.Add(Me.lbltitle)
        Me.pnltitle.Location = New System.Drawing.Point(-1, -1)
        Me.pnltitle.Name = "pnltitle"
        Me.pnltitle.Size = New System.Drawing.Size(407, 79)
        Me.pnltitle.TabIndex = 9
        '
        'lbltitlesinfo
        '
        Me.lbltitlesinfo.AutoSize = True
        Me.lbltitlesinfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitlesinfo.Location = New System.Drawing.Point(16, 50)
        Me.lbltitlesinfo.Name = "lbltitlesinfo"
        Me.lbltitlesinfo.Size = New System.Drawing.Size(382, 15)
        Me.lbltitlesinfo.TabIndex = 1
        Me.lbltitlesinfo.Text = "Clicking Uninstall will uninstall Create A Shortcut from your Computer"
        '
        'lbltitle
        '
        Me.lbltitle.AutoSize = True
        Me.lbltitle.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitle.Location = New System.Drawing.Point(15, 15)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(269, 23)
        Me.lbltitle.TabIndex = 0
        Me.lbltitle.Text = "Create A Shortcut Uninstaller"
        '
        'lblpath
        '
        Me.lblpath.AutoSize = True
        Me.lblpath.Location = New System.Drawing.Point(523, 49)
        Me.lblpath.Name = "lblpath"
        Me.lblpath.Size = New System.Drawing.Size(39, 13)
        Me.lblpath.TabIndex = 17
        Me.lblpath.Text = "Label1"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 199)
        Me.Controls.Add(Me.lblpath)
        Me.Controls.Add(Me.lblinfo)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnuninstall)
        Me.Controls.Add(Me.pnltitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create A Shortcut Uninstall"
        Me.pnltitle.ResumeLayout(False)
        Me.pnltitle.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblinfo As System.Windows.Forms.Label
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnuninstall As System.Windows.Forms.Button
    Friend WithEvents pnltitle As System.Windows.Forms.Panel
    Friend WithEvents lbltitlesinfo As System.Windows.Forms.Label
    Friend WithEvents lbltitle As System.Windows.Forms.Label
    Friend WithEvents lblpath As System.Windows.Forms.Label

End Class
