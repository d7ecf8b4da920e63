Partial Public Class RD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pLogo As System.Windows.Forms.PictureBox
    Friend WithEvents bDeCode As System.Windows.Forms.Button
    Friend WithEvents bExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tEnc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tDec As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lBy As System.Windows.Forms.Label
    Friend WithEvents lSite As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RD))
        Me.pLogo = New System.Windows.Forms.PictureBox
        Me.bDeCode = New System.Windows.Forms.Button
        Me.bExit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tEnc = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tDec = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lSite = New System.Windows.Forms.Label
        Me.lBy = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pLogo
        '
        Me.pLogo.Image = CType(resources.GetObject("pLogo.Image"), System.Drawing.Image)
        Me.pLogo.Location = New System.Drawing.Point(352, 16)
        Me.pLogo.Name = "pLogo"
        Me.pLogo.Size = New System.Drawing.Size(109, 104)
        Me.pLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pLogo.TabIndex = 0
        Me.pLogo.TabStop = False
        '
        'bDeCode
        '
        Me.bDeCode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bDeCode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bDeCode.Location = New System.Drawing.Point(360, 200)
        Me.bDeCode.Name = "bDeCode"
        Me.bDeCode.Size = New System.Drawing.Size(88, 23)
        Me.bDeCode.TabIndex = 4
        Me.bDeCode.Text = "OK"
        '
        'bExit
        '
        Me.bExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bExit.Location = New System.Drawing.Point(360, 232)
        Me.bExit.Name = "bExit"
        Me.bExit.Size = New System.Drawing.Size(88, 23)
        Me.bExit.TabIndex = 7
        Me.bExit.Text = "Exit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tEnc)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 128)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Encrypted Text:"
        '
        'tEnc
        '
        Me.tEnc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tEnc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tEnc.Location = New System.Drawing.Point(8, 16)
        Me.tEnc.MaxLength = 50000
        Me.tEnc.Multiline = True
        Me.tEnc.Name = "tEnc"
        Me.tEnc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tEnc.Size = New System.Drawing.Size(320, 104)
        Me.tEnc.TabIndex = 2
        Me.tEnc.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tDec)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 128)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Decrypted Text:"
        '
        'tDec
        '
        Me.tDec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tDec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tDec.Location = New System.Drawing.Point(8, 16)
        Me.tDec.MaxLength = 50000
        Me.tDec.Multiline = True
        Me.tDec.Name = "tDec"
        Me.tDec.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tDec.Size = New System.Drawing.Size(320, 104)
        Me.tDec.TabIndex = 4
        Me.tDec.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lSite)
        Me.GroupBox3.Controls.Add(Me.lBy)
        Me.GroupBox3.Location = New System.Drawing.Point(352, 128)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 56)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "About"
        '
        'lSite
        '
        Me.lSite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lSite.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lSite.Location = New System.Drawing.Point(8, 32)
        Me.lSite.Name = "lSite"
        Me.lSite.Size = New System.Drawing.Size(80, 14)
        Me.lSite.TabIndex = 7
        Me.lSite.Text = "www.zalnevio.org"
        Me.lSite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lBy
        '
        Me.lBy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lBy.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lBy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lBy.Location = New System.Drawing.Point(8, 16)
        Me.lBy.Name = "lBy"
        Me.lBy.Size = New System.Drawing.Size(88, 16)
        Me.lBy.TabIndex = 6
        Me.lBy.Text = "Coded by ZalneVio"
        Me.lBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(464, 277)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bExit)
        Me.Controls.Add(Me.bDeCode)
        Me.Controls.Add(Me.pLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rapid DeCoder v0.2"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
