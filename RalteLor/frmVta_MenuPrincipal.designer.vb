<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVta_MenuPrincipal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ' NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    ' Se puede modificar usando el Diseñador de Windows Forms.  
    ' No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVta_MenuPrincipal))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn11 = New System.Windows.Forms.Button
        Me.btn10 = New System.Windows.Forms.Button
        Me.btn08 = New System.Windows.Forms.Button
        Me.btn05 = New System.Windows.Forms.Button
        Me.btn03 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn04 = New System.Windows.Forms.Button
        Me.btn07 = New System.Windows.Forms.Button
        Me.btn06 = New System.Windows.Forms.Button
        Me.btn02 = New System.Windows.Forms.Button
        Me.btn01 = New System.Windows.Forms.Button
        Me.btn09 = New System.Windows.Forms.Button
        Me.nudOrd = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblLoc = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPos = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.sbaPrincipal = New System.Windows.Forms.StatusBar
        Me.Servidor = New System.Windows.Forms.StatusBarPanel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblVer = New System.Windows.Forms.Label
        Me.btnExh = New System.Windows.Forms.Button
        Me.btnZro = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbSku = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Servidor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn11)
        Me.GroupBox1.Controls.Add(Me.btn10)
        Me.GroupBox1.Controls.Add(Me.btn08)
        Me.GroupBox1.Controls.Add(Me.btn05)
        Me.GroupBox1.Controls.Add(Me.btn03)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.btn04)
        Me.GroupBox1.Controls.Add(Me.btn07)
        Me.GroupBox1.Controls.Add(Me.btn06)
        Me.GroupBox1.Controls.Add(Me.btn02)
        Me.GroupBox1.Controls.Add(Me.btn01)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(571, 438)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'btn11
        '
        Me.btn11.BackgroundImage = CType(resources.GetObject("btn11.BackgroundImage"), System.Drawing.Image)
        Me.btn11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn11.ForeColor = System.Drawing.Color.White
        Me.btn11.Location = New System.Drawing.Point(8, 325)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(180, 96)
        Me.btn11.TabIndex = 16
        Me.btn11.Text = "Venta de UPCs / SKUs"
        '
        'btn10
        '
        Me.btn10.BackgroundImage = CType(resources.GetObject("btn10.BackgroundImage"), System.Drawing.Image)
        Me.btn10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn10.ForeColor = System.Drawing.Color.White
        Me.btn10.Location = New System.Drawing.Point(380, 223)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(180, 96)
        Me.btn10.TabIndex = 15
        Me.btn10.Text = "06  Ventas del día por tarjeta"
        '
        'btn08
        '
        Me.btn08.BackgroundImage = CType(resources.GetObject("btn08.BackgroundImage"), System.Drawing.Image)
        Me.btn08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn08.ForeColor = System.Drawing.Color.White
        Me.btn08.Location = New System.Drawing.Point(8, 19)
        Me.btn08.Name = "btn08"
        Me.btn08.Size = New System.Drawing.Size(180, 96)
        Me.btn08.TabIndex = 14
        Me.btn08.Text = "05  Ventas del día"
        '
        'btn05
        '
        Me.btn05.BackgroundImage = CType(resources.GetObject("btn05.BackgroundImage"), System.Drawing.Image)
        Me.btn05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn05.ForeColor = System.Drawing.Color.White
        Me.btn05.Location = New System.Drawing.Point(194, 121)
        Me.btn05.Name = "btn05"
        Me.btn05.Size = New System.Drawing.Size(180, 96)
        Me.btn05.TabIndex = 11
        Me.btn05.Text = "Ventas por Tipo"
        '
        'btn03
        '
        Me.btn03.BackgroundImage = CType(resources.GetObject("btn03.BackgroundImage"), System.Drawing.Image)
        Me.btn03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn03.ForeColor = System.Drawing.Color.White
        Me.btn03.Location = New System.Drawing.Point(8, 223)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(180, 96)
        Me.btn03.TabIndex = 13
        Me.btn03.Text = "Cortesias y Descuentos"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(442, 344)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(77, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'btn04
        '
        Me.btn04.BackgroundImage = CType(resources.GetObject("btn04.BackgroundImage"), System.Drawing.Image)
        Me.btn04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn04.ForeColor = System.Drawing.Color.White
        Me.btn04.Location = New System.Drawing.Point(194, 223)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(180, 96)
        Me.btn04.TabIndex = 12
        Me.btn04.Text = "Cancelaciones"
        '
        'btn07
        '
        Me.btn07.BackgroundImage = CType(resources.GetObject("btn07.BackgroundImage"), System.Drawing.Image)
        Me.btn07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn07.ForeColor = System.Drawing.Color.White
        Me.btn07.Location = New System.Drawing.Point(380, 121)
        Me.btn07.Name = "btn07"
        Me.btn07.Size = New System.Drawing.Size(180, 96)
        Me.btn07.TabIndex = 10
        Me.btn07.Text = "Auditoria de Cuentas"
        '
        'btn06
        '
        Me.btn06.BackgroundImage = CType(resources.GetObject("btn06.BackgroundImage"), System.Drawing.Image)
        Me.btn06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn06.ForeColor = System.Drawing.Color.White
        Me.btn06.Location = New System.Drawing.Point(8, 121)
        Me.btn06.Name = "btn06"
        Me.btn06.Size = New System.Drawing.Size(180, 96)
        Me.btn06.TabIndex = 9
        Me.btn06.Text = "Ventas por Hora"
        '
        'btn02
        '
        Me.btn02.BackgroundImage = CType(resources.GetObject("btn02.BackgroundImage"), System.Drawing.Image)
        Me.btn02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn02.ForeColor = System.Drawing.Color.White
        Me.btn02.Location = New System.Drawing.Point(380, 19)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(180, 96)
        Me.btn02.TabIndex = 3
        Me.btn02.Text = "Ventas por Plu"
        '
        'btn01
        '
        Me.btn01.BackgroundImage = CType(resources.GetObject("btn01.BackgroundImage"), System.Drawing.Image)
        Me.btn01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn01.ForeColor = System.Drawing.Color.White
        Me.btn01.Location = New System.Drawing.Point(194, 19)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(180, 96)
        Me.btn01.TabIndex = 0
        Me.btn01.Text = "Ventas"
        '
        'btn09
        '
        Me.btn09.BackgroundImage = CType(resources.GetObject("btn09.BackgroundImage"), System.Drawing.Image)
        Me.btn09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn09.ForeColor = System.Drawing.Color.Black
        Me.btn09.Location = New System.Drawing.Point(424, 467)
        Me.btn09.Name = "btn09"
        Me.btn09.Size = New System.Drawing.Size(159, 79)
        Me.btn09.TabIndex = 15
        Me.btn09.Text = "05  Ventas del día        especial"
        '
        'nudOrd
        '
        Me.nudOrd.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudOrd.Location = New System.Drawing.Point(102, 10)
        Me.nudOrd.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudOrd.Name = "nudOrd"
        Me.nudOrd.ReadOnly = True
        Me.nudOrd.Size = New System.Drawing.Size(45, 44)
        Me.nudOrd.TabIndex = 61
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nudOrd)
        Me.GroupBox3.Controls.Add(Me.lblLoc)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.lblPos)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(424, 552)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 61)
        Me.GroupBox3.TabIndex = 64
        Me.GroupBox3.TabStop = False
        '
        'lblLoc
        '
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoc.ForeColor = System.Drawing.Color.Blue
        Me.lblLoc.Location = New System.Drawing.Point(45, 27)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(37, 27)
        Me.lblLoc.TabIndex = 10
        Me.lblLoc.Text = "1"
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(45, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Loc"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos
        '
        Me.lblPos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos.ForeColor = System.Drawing.Color.Blue
        Me.lblPos.Location = New System.Drawing.Point(8, 27)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(37, 27)
        Me.lblPos.TabIndex = 8
        Me.lblPos.Text = " 05"
        Me.lblPos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Pos"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sbaPrincipal
        '
        Me.sbaPrincipal.Location = New System.Drawing.Point(0, 617)
        Me.sbaPrincipal.Name = "sbaPrincipal"
        Me.sbaPrincipal.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Servidor})
        Me.sbaPrincipal.ShowPanels = True
        Me.sbaPrincipal.Size = New System.Drawing.Size(593, 22)
        Me.sbaPrincipal.TabIndex = 66
        '
        'Servidor
        '
        Me.Servidor.Icon = CType(resources.GetObject("Servidor.Icon"), System.Drawing.Icon)
        Me.Servidor.Name = "Servidor"
        Me.Servidor.ToolTipText = "Servidor autorizado"
        Me.Servidor.Width = 590
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(20, 589)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 65
        Me.PictureBox2.TabStop = False
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.ForeColor = System.Drawing.Color.Blue
        Me.lblVer.Location = New System.Drawing.Point(20, 563)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(64, 13)
        Me.lblVer.TabIndex = 135
        Me.lblVer.Text = "1.2.5.10502"
        '
        'btnExh
        '
        Me.btnExh.BackgroundImage = CType(resources.GetObject("btnExh.BackgroundImage"), System.Drawing.Image)
        Me.btnExh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExh.Location = New System.Drawing.Point(184, 467)
        Me.btnExh.Name = "btnExh"
        Me.btnExh.Size = New System.Drawing.Size(114, 78)
        Me.btnExh.TabIndex = 138
        Me.btnExh.Text = "Exhibir antes de imprimir"
        Me.btnExh.UseVisualStyleBackColor = True
        '
        'btnZro
        '
        Me.btnZro.BackgroundImage = CType(resources.GetObject("btnZro.BackgroundImage"), System.Drawing.Image)
        Me.btnZro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnZro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZro.Location = New System.Drawing.Point(304, 467)
        Me.btnZro.Name = "btnZro"
        Me.btnZro.Size = New System.Drawing.Size(114, 78)
        Me.btnZro.TabIndex = 139
        Me.btnZro.Text = "No exhibir importe cero"
        Me.btnZro.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbSku)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Location = New System.Drawing.Point(41, 472)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(137, 64)
        Me.GroupBox4.TabIndex = 61
        Me.GroupBox4.TabStop = False
        '
        'cmbSku
        '
        Me.cmbSku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSku.FormattingEnabled = True
        Me.cmbSku.Items.AddRange(New Object() {"UPC", "Nombre ", "Cantidad "})
        Me.cmbSku.Location = New System.Drawing.Point(5, 24)
        Me.cmbSku.Name = "cmbSku"
        Me.cmbSku.Size = New System.Drawing.Size(125, 33)
        Me.cmbSku.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(5, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 14)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Orden UPC"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmVta_MenuPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 639)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btn09)
        Me.Controls.Add(Me.btnZro)
        Me.Controls.Add(Me.btnExh)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.sbaPrincipal)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVta_MenuPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VENTAS POS - Reportes"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Servidor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn05 As System.Windows.Forms.Button
    Friend WithEvents btn03 As System.Windows.Forms.Button
    Friend WithEvents btn04 As System.Windows.Forms.Button
    Friend WithEvents btn07 As System.Windows.Forms.Button
    Friend WithEvents btn06 As System.Windows.Forms.Button
    Friend WithEvents btn02 As System.Windows.Forms.Button
    Friend WithEvents btn01 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents nudOrd As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn08 As System.Windows.Forms.Button
    Friend WithEvents sbaPrincipal As System.Windows.Forms.StatusBar
    Friend WithEvents Servidor As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents btnExh As System.Windows.Forms.Button
    Friend WithEvents btnZro As System.Windows.Forms.Button
    Friend WithEvents btn09 As System.Windows.Forms.Button
    Friend WithEvents btn11 As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSku As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
