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
        Me.pnltitle = New System.Windows.Forms.Panel
        Me.lbltitlesinfo = New System.Windows.Forms.Label
        Me.lbltitle = New System.Windows.Forms.Label
        Me.txtpath = New System.Windows.Forms.TextBox
        Me.btnbrowse = New System.Windows.Forms.Button
        Me.lblthepath = New System.Windows.Forms.Label
        Me.btninstall = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.lblinfo = New System.Windows.Forms.Label
        Me.installlocal = New System.Windows.Forms.FolderBrowserDialog
        Me.picdonate = New System.Windows.Forms.PictureBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.pnltitle.SuspendLayout()
        CType(Me.picdonate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnltitle
        '
        Me.pnltitle.BackColor = System.Drawing.Color.White
        Me.pnltitle.Controls.Add(Me.lbltitlesinfo)
        Me.pnltitle.Controls.Add(Me.lbltitle)
        Me.pnltitle.Location = New System.Drawing.Point(-2, -2)
        Me.pnltitle.Name = "pnltitle"
        Me.pnltitle.Size = New System.Drawing.Size(467, 79)
        Me.pnltitle.TabIndex = 0
        '
        'lbltitlesinfo
        '
        Me.lbltitlesinfo.AutoSize = True
        Me.lbltitlesinfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitlesinfo.Location = New System.Drawing.Point(33, 47)
        Me.lbltitlesinfo.Name = "lbltitlesinfo"
        Me.lbltitlesinfo.Size = New System.Drawing.Size(337, 15)
        Me.lbltitlesinfo.TabIndex = 1
        Me.lbltitlesinfo.Text = "Clicking Install will install Create A Shortcut to your Computer"
        '
        'lbltitle
        '
        Me.lbltitle.AutoSize = True
        Me.lbltitle.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitle.Location = New System.Drawing.Point(15, 15)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(246, 23)
        Me.lbltitle.TabIndex = 0
        Me.lbltitle.Text = "Create A Shortcut Installer"
        '
        'txtpath
        '
        Me.txtpath.Location = New System.Drawing.Point(17, 113)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(330, 20)
        Me.txtpath.TabIndex = 1
        Me.txtpath.Text = "C:\Program Files\Create A Shortcut"
        '
        'btnbrowse
        '
        Me.btnbrowse.Location = New System.Drawing.Point(371, 103)
        Me.btnbrowse.Name = "btnbrowse"
        Me.btnbrowse.Size = New System.Drawing.Size(75, 39)
        Me.btnbrowse.TabIndex = 2
        Me.btnbrowse.Text = "Browse"
        Me.btnbrowse.UseVisualStyleBackColor = True
        '
        'lblthepath
        '
        Me.lblthepath.AutoSize = True
        Me.lblthepath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblthepath.Location = New System.Drawing.Point(19, 95)
        Me.lblthepath.Name = "lblthepath"
        Me.lblthepath.Size = New System.Drawing.Size(237, 15)
        Me.lblthepath.TabIndex = 3
        Me.lblthepath.Text = "Select Directory to Install Create A Shortcut"
        '
        'btninstall
        '
        Me.btninstall.Location = New System.Drawing.Point(290, 197)
        Me.btninstall.Name = "btninstall"
        Me.btninstall.Size = New System.Drawing.Size(75, 39)
        Me.btninstall.TabIndex = 7
        Me.btninstall.Text = "Install"
        Me.btninstall.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(371, 197)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 39)
        Me.btncancel.TabIndex = 8
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'lblinfo
        '
        Me.lblinfo.AutoSize = True
        Me.lblinfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfo.Location = New System.Drawing.Point(9, 226)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(215, 15)
        Me.lblinfo.TabIndex = 1
        Me.lblinfo.Text = "Installer designed by: Lee Nordavio."
        '
        'picdonate
        '
        Me.picdonate.BackgroundImage = Global.Create_A_Shortcut_Installer.My.Resources.Resources.donate
        Me.picdonate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picdonate.Location = New System.Drawing.Point(63, 157)
        Me.picdonate.Name = "picdonate"
        Me.picdonate.Size = New System.Drawing.Size(147, 48)
        Me.picdonate.TabIndex = 9
        Me.picdonate.TabStop = False
        Me.picdonate.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(31, 245)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(142, 16)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "visit Contoso Portal"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(310, 245)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(125, 16)
        Me.LinkLabel2.TabIndex = 11
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "View Release Notes"
        Me.LinkLabel2.Visible = False
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 267)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.picdonate)
        Me.Controls.Add(Me.lblinfo)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btninstall)
        Me.Controls.Add(Me.lblthepath)
        Me.Controls.Add(Me.btnbrowse)
        Me.Controls.Add(Me.txtpath)
        Me.Controls.Add(Me.pnltitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create A Shortcut"
        Me.pnltitle.ResumeLayout(False)
        Me.pnltitle.PerformLayout()
        CType(Me.picdonate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnltitle As System.Windows.Forms.Panel
    Friend WithEvents lbltitlesinfo As System.Windows.Forms.Label
    Friend WithEvents lbltitle As System.Windows.Forms.Label
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents btnbrowse As System.Windows.Forms.Button
    Friend WithEvents lblthepath As System.Windows.Forms.Label
    Friend WithEvents btninstall As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents lblinfo As System.Windows.Forms.Label
    Friend WithEvents installlocal As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents picdonate As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel

End Class
