<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVta_AudCta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVta_AudCta))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCanc = New System.Windows.Forms.Button()
        Me.btnTod = New System.Windows.Forms.Button()
        Me.btnCtaCob = New System.Windows.Forms.Button()
        Me.btnCtaAbi = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCanc)
        Me.GroupBox1.Controls.Add(Me.btnTod)
        Me.GroupBox1.Controls.Add(Me.btnCtaCob)
        Me.GroupBox1.Controls.Add(Me.btnCtaAbi)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnCanc
        '
        Me.btnCanc.BackgroundImage = CType(resources.GetObject("btnCanc.BackgroundImage"), System.Drawing.Image)
        Me.btnCanc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCanc.ForeColor = System.Drawing.Color.Black
        Me.btnCanc.Location = New System.Drawing.Point(295, 236)
        Me.btnCanc.Name = "btnCanc"
        Me.btnCanc.Size = New System.Drawing.Size(129, 74)
        Me.btnCanc.TabIndex = 18
        Me.btnCanc.Text = "CANCELAR"
        '
        'btnTod
        '
        Me.btnTod.BackgroundImage = CType(resources.GetObject("btnTod.BackgroundImage"), System.Drawing.Image)
        Me.btnTod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTod.ForeColor = System.Drawing.Color.Black
        Me.btnTod.Location = New System.Drawing.Point(15, 223)
        Me.btnTod.Name = "btnTod"
        Me.btnTod.Size = New System.Drawing.Size(180, 96)
        Me.btnTod.TabIndex = 17
        Me.btnTod.Text = "Todas las cuentas"
        '
        'btnCtaCob
        '
        Me.btnCtaCob.BackgroundImage = CType(resources.GetObject("btnCtaCob.BackgroundImage"), System.Drawing.Image)
        Me.btnCtaCob.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCtaCob.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtaCob.ForeColor = System.Drawing.Color.Black
        Me.btnCtaCob.Location = New System.Drawing.Point(15, 121)
        Me.btnCtaCob.Name = "btnCtaCob"
        Me.btnCtaCob.Size = New System.Drawing.Size(180, 96)
        Me.btnCtaCob.TabIndex = 16
        Me.btnCtaCob.Text = "Cuentas cobradas"
        '
        'btnCtaAbi
        '
        Me.btnCtaAbi.BackgroundImage = CType(resources.GetObject("btnCtaAbi.BackgroundImage"), System.Drawing.Image)
        Me.btnCtaAbi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCtaAbi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtaAbi.ForeColor = System.Drawing.Color.Black
        Me.btnCtaAbi.Location = New System.Drawing.Point(15, 19)
        Me.btnCtaAbi.Name = "btnCtaAbi"
        Me.btnCtaAbi.Size = New System.Drawing.Size(180, 96)
        Me.btnCtaAbi.TabIndex = 15
        Me.btnCtaAbi.Text = "Cuentas abiertas"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 364)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'frmVta_AudCta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 394)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVta_AudCta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AUDITORIA  DE  CUENTAS"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCanc As System.Windows.Forms.Button
    Friend WithEvents btnTod As System.Windows.Forms.Button
    Friend WithEvents btnCtaCob As System.Windows.Forms.Button
    Friend WithEvents btnCtaAbi As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
