<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutMe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutMe))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblink = New System.Windows.Forms.LinkLabel
        Me.bxName = New System.Windows.Forms.TextBox
        Me.SelraRix = New System.Windows.Forms.PictureBox
        CType(Me.SelraRix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(105, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Ver 1.0 © 2011 .All"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(82, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Email : someone@mail.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(82, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "? : Small City -Vietnam"
        '
        'lblink
        '
        Me.lblink.AutoSize = True
        Me.lblink.Location = New System.Drawing.Point(166, 94)
        Me.lblink.Name = "lblink"
        Me.lblink.Size = New System.Drawing.Size(60, 13)
        Me.lblink.TabIndex = 8
        Me.lblink.TabStop = True
        Me.lblink.Text = "HomePage"
        '
        'bxName
        '
        Me.bxName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bxName.ForeColor = System.Drawing.Color.Maroon
        Me.bxName.Location = New System.Drawing.Point(82, 5)
        Me.bxName.Name = "bxName"
        Me.bxName.ReadOnly = True
        Me.bxName.Size = New System.Drawing.Size(83, 20)
        Me.bxName.TabIndex = 7
        Me.bxName.Text = "SelraRix™"
        '
        'SelraRix
        '
        Me.SelraRix.Image = CType(resources.GetObject("SelraRix.Image"), System.Drawing.Image)
        Me.SelraRix.Location = New System.Drawing.Point(-2, 5)
        Me.SelraRix.Name = "SelraRix"
        Me.SelraRix.Size = New System.Drawing.Size(78, 102)
        Me.SelraRix.TabIndex = 6
        Me.SelraRix.TabStop = False
        '
        'AboutMe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 109)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblink)
        Me.Controls.Add(Me.bxName)
        Me.Controls.Add(Me.SelraRix)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutMe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AboutMe"
        CType(Me.SelraRix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblink As System.Windows.Forms.LinkLabel
    Friend WithEvents bxName As System.Windows.Forms.TextBox
    Friend WithEvents SelraRix As System.Windows.Forms.PictureBox
End Class
