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
        Me.bxText = New System.Windows.Forms.TextBox()
        Me.bxCode = New System.Windows.Forms.TextBox()
        Me.btChange = New System.Windows.Forms.ComboBox()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.bxKey = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bxText
        '
        Me.bxText.Location = New System.Drawing.Point(2, 1)
        Me.bxText.Margin = New System.Windows.Forms.Padding(0)
        Me.bxText.Multiline = True
        Me.bxText.Name = "bxText"
        Me.bxText.Size = New System.Drawing.Size(337, 94)
        Me.bxText.TabIndex = 0
        '
        'bxCode
        '
        Me.bxCode.Location = New System.Drawing.Point(2, 116)
        Me.bxCode.Margin = New System.Windows.Forms.Padding(0)
        Me.bxCode.Multiline = True
        Me.bxCode.Name = "bxCode"
        Me.bxCode.ReadOnly = True
        Me.bxCode.Size = New System.Drawing.Size(337, 94)
        Me.bxCode.TabIndex = 1
        '
        'btChange
        '
        Me.btChange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.btChange.FormattingEnabled = True
        Me.btChange.Items.AddRange(New Object() {"ASCII --> Binary", "Binary --> ASCII ", "ASCII --> RSA ", "RSA --> ASCII", "ASCII --> 3-DES", "3-DES --> ASCII", "ASCII --> MD5", "ASCII --> AES-64", "AES-64 --> ASCII "})
        Me.btChange.Location = New System.Drawing.Point(2, 95)
        Me.btChange.Margin = New System.Windows.Forms.Padding(0)
        Me.btChange.Name = "btChange"
        Me.btChange.Size = New System.Drawing.Size(109, 21)
        Me.btChange.TabIndex = 2
        '
        'PicLogo
        '
        Me.PicLogo.Image = CType(resources.GetObject("PicLogo.Image"), System.Drawing.Image)
        Me.PicLogo.Location = New System.Drawing.Point(239, 213)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(100, 48)
        Me.PicLogo.TabIndex = 3
        Me.PicLogo.TabStop = False
        '
        'bxKey
        '
        Me.bxKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bxKey.Location = New System.Drawing.Point(163, 96)
        Me.bxKey.Margin = New System.Windows.Forms.Padding(0)
        Me.bxKey.MaxLength = 32
        Me.bxKey.Name = "bxKey"
        Me.bxKey.Size = New System.Drawing.Size(176, 20)
        Me.bxKey.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(114, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Key™ :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe Script", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 226)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(229, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Copyright ©2012 By Northwind Tools™"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(342, 262)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bxKey)
        Me.Controls.Add(Me.PicLogo)
        Me.Controls.Add(Me.btChange)
        Me.Controls.Add(Me.bxCode)
        Me.Controls.Add(Me.bxText)
        Me.ForeColor = System.Drawing.Color.Silver
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "En-De™ Crypt"
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bxText As System.Windows.Forms.TextBox
    Friend WithEvents bxCode As System.Windows.Forms.TextBox
    Friend WithEvents btChange As System.Windows.Forms.ComboBox
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents bxKey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
