Partial Class frmCfg_ConfigurarRep05
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCfg_ConfigurarRep05))
        Me.imlToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.ErrorProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbaPrincipal = New System.Windows.Forms.ToolBar
        Me.ttbaSep1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ConsultarGrupos = New System.Windows.Forms.ToolBarButton
        Me.PicLogo = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Clase_TextBoxEntero1 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label26 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero2 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString1 = New ControlTextBoxString.clase_TextBoxString
        Me.Label27 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString25 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero3 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero25 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString24 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString2 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString23 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero24 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label28 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString22 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero4 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero23 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString21 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString3 = New ControlTextBoxString.clase_TextBoxString
        Me.Label29 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero22 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero5 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString4 = New ControlTextBoxString.clase_TextBoxString
        Me.Label30 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero21 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString5 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString20 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero6 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero20 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label31 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString19 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString6 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero19 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero7 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString18 = New ControlTextBoxString.clase_TextBoxString
        Me.Label32 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero18 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString7 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString17 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero8 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero17 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label33 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString16 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString8 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero16 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero9 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero15 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString15 = New ControlTextBoxString.clase_TextBoxString
        Me.Label34 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString9 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString14 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero10 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero14 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label35 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString13 = New ControlTextBoxString.clase_TextBoxString
        Me.Label36 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero13 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero11 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString12 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString10 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero12 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label37 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString11 = New ControlTextBoxString.clase_TextBoxString
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Clase_TextBoxEntero26 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero27 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString26 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString50 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero39 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero50 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString49 = New ControlTextBoxString.clase_TextBoxString
        Me.Label53 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString48 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero49 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero28 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString47 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString27 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero48 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString46 = New ControlTextBoxString.clase_TextBoxString
        Me.Label54 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero29 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero47 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString28 = New ControlTextBoxString.clase_TextBoxString
        Me.Label55 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero30 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero46 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString29 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString45 = New ControlTextBoxString.clase_TextBoxString
        Me.Label56 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero45 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero31 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString44 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString30 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero44 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label57 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString43 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero32 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero43 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString31 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString42 = New ControlTextBoxString.clase_TextBoxString
        Me.Label58 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero42 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero33 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString41 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString32 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero41 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label59 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString40 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero34 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero40 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString33 = New ControlTextBoxString.clase_TextBoxString
        Me.Label60 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString39 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero35 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString34 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero36 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString36 = New ControlTextBoxString.clase_TextBoxString
        Me.Label61 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString35 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero37 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label62 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString37 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero38 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label63 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString38 = New ControlTextBoxString.clase_TextBoxString
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Clase_TextBoxEntero51 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero52 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString51 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString75 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString64 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero75 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString74 = New ControlTextBoxString.clase_TextBoxString
        Me.Label3 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString73 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero74 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero53 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString72 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero73 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString52 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString71 = New ControlTextBoxString.clase_TextBoxString
        Me.Label4 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero54 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero72 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString53 = New ControlTextBoxString.clase_TextBoxString
        Me.Label5 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero55 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero71 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString54 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString70 = New ControlTextBoxString.clase_TextBoxString
        Me.Label6 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero70 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero56 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString69 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString55 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero69 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label7 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString68 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero57 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero68 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString56 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString67 = New ControlTextBoxString.clase_TextBoxString
        Me.Label8 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero67 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero58 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString66 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxString57 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero66 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label9 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString65 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero59 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero65 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString58 = New ControlTextBoxString.clase_TextBoxString
        Me.Label10 = New System.Windows.Forms.Label
        Me.Clase_TextBoxEntero60 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxEntero64 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString59 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero61 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Clase_TextBoxString61 = New ControlTextBoxString.clase_TextBoxString
        Me.Label11 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString60 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero62 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label12 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString62 = New ControlTextBoxString.clase_TextBoxString
        Me.Clase_TextBoxEntero63 = New ControlTextBoxEntero.clase_TextBoxEntero
        Me.Label13 = New System.Windows.Forms.Label
        Me.Clase_TextBoxString63 = New ControlTextBoxString.clase_TextBoxString
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.ErrorProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imlToolBar
        '
        Me.imlToolBar.ImageStream = CType(resources.GetObject("imlToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlToolBar.TransparentColor = System.Drawing.Color.Transparent
        Me.imlToolBar.Images.SetKeyName(0, "")
        Me.imlToolBar.Images.SetKeyName(1, "")
        Me.imlToolBar.Images.SetKeyName(2, "")
        Me.imlToolBar.Images.SetKeyName(3, "")
        Me.imlToolBar.Images.SetKeyName(4, "listview.gif")
        '
        'ErrorProv
        '
        Me.ErrorProv.ContainerControl = Me
        '
        'tbaPrincipal
        '
        Me.tbaPrincipal.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ttbaSep1, Me.ToolBarButton10, Me.ConsultarGrupos})
        Me.tbaPrincipal.DropDownArrows = True
        Me.tbaPrincipal.ImageList = Me.imlToolBar
        Me.tbaPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tbaPrincipal.Name = "tbaPrincipal"
        Me.tbaPrincipal.ShowToolTips = True
        Me.tbaPrincipal.Size = New System.Drawing.Size(783, 28)
        Me.tbaPrincipal.TabIndex = 44
        '
        'ttbaSep1
        '
        Me.ttbaSep1.Name = "ttbaSep1"
        Me.ttbaSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Name = "ToolBarButton10"
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ConsultarGrupos
        '
        Me.ConsultarGrupos.ImageIndex = 0
        Me.ConsultarGrupos.Name = "ConsultarGrupos"
        Me.ConsultarGrupos.ToolTipText = "Grabar"
        '
        'PicLogo
        '
        Me.PicLogo.Image = CType(resources.GetObject("PicLogo.Image"), System.Drawing.Image)
        Me.PicLogo.Location = New System.Drawing.Point(12, 568)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(96, 32)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 47
        Me.PicLogo.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero1)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero2)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString1)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString25)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero3)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero25)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString24)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString2)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString23)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero24)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString22)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero4)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero23)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString21)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString3)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero22)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero5)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString4)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero21)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString5)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString20)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero6)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero20)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString19)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString6)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero19)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero7)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString18)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero18)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString7)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString17)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero8)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero17)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString16)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString8)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero16)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero9)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero15)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString15)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString9)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString14)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero10)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero14)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString13)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero13)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero11)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString12)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString10)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxEntero12)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Clase_TextBoxString11)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(183, 528)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ventas"
        '
        'Clase_TextBoxEntero1
        '
        Me.Clase_TextBoxEntero1.Location = New System.Drawing.Point(134, 19)
        Me.Clase_TextBoxEntero1.MaxLength = 5
        Me.Clase_TextBoxEntero1.Name = "Clase_TextBoxEntero1"
        Me.Clase_TextBoxEntero1.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero1.TabIndex = 71
        Me.Clase_TextBoxEntero1.Visible = False
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(8, 499)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 20)
        Me.Label26.TabIndex = 72
        Me.Label26.Text = "25"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero2
        '
        Me.Clase_TextBoxEntero2.Location = New System.Drawing.Point(134, 39)
        Me.Clase_TextBoxEntero2.MaxLength = 5
        Me.Clase_TextBoxEntero2.Name = "Clase_TextBoxEntero2"
        Me.Clase_TextBoxEntero2.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero2.TabIndex = 68
        Me.Clase_TextBoxEntero2.Visible = False
        '
        'Clase_TextBoxString1
        '
        Me.Clase_TextBoxString1.Location = New System.Drawing.Point(30, 19)
        Me.Clase_TextBoxString1.MaxLength = 20
        Me.Clase_TextBoxString1.Name = "Clase_TextBoxString1"
        Me.Clase_TextBoxString1.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString1.TabIndex = 70
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(8, 479)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 20)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "24"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString25
        '
        Me.Clase_TextBoxString25.Location = New System.Drawing.Point(30, 499)
        Me.Clase_TextBoxString25.MaxLength = 20
        Me.Clase_TextBoxString25.Name = "Clase_TextBoxString25"
        Me.Clase_TextBoxString25.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString25.TabIndex = 0
        '
        'Clase_TextBoxEntero3
        '
        Me.Clase_TextBoxEntero3.Location = New System.Drawing.Point(134, 59)
        Me.Clase_TextBoxEntero3.MaxLength = 5
        Me.Clase_TextBoxEntero3.Name = "Clase_TextBoxEntero3"
        Me.Clase_TextBoxEntero3.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero3.TabIndex = 65
        Me.Clase_TextBoxEntero3.Visible = False
        '
        'Clase_TextBoxEntero25
        '
        Me.Clase_TextBoxEntero25.Location = New System.Drawing.Point(134, 499)
        Me.Clase_TextBoxEntero25.MaxLength = 5
        Me.Clase_TextBoxEntero25.Name = "Clase_TextBoxEntero25"
        Me.Clase_TextBoxEntero25.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero25.TabIndex = 1
        '
        'Clase_TextBoxString24
        '
        Me.Clase_TextBoxString24.Location = New System.Drawing.Point(30, 479)
        Me.Clase_TextBoxString24.MaxLength = 20
        Me.Clase_TextBoxString24.Name = "Clase_TextBoxString24"
        Me.Clase_TextBoxString24.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString24.TabIndex = 2
        '
        'Clase_TextBoxString2
        '
        Me.Clase_TextBoxString2.Location = New System.Drawing.Point(30, 39)
        Me.Clase_TextBoxString2.MaxLength = 20
        Me.Clase_TextBoxString2.Name = "Clase_TextBoxString2"
        Me.Clase_TextBoxString2.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString2.TabIndex = 67
        '
        'Clase_TextBoxString23
        '
        Me.Clase_TextBoxString23.Location = New System.Drawing.Point(30, 459)
        Me.Clase_TextBoxString23.MaxLength = 20
        Me.Clase_TextBoxString23.Name = "Clase_TextBoxString23"
        Me.Clase_TextBoxString23.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString23.TabIndex = 4
        '
        'Clase_TextBoxEntero24
        '
        Me.Clase_TextBoxEntero24.Location = New System.Drawing.Point(134, 479)
        Me.Clase_TextBoxEntero24.MaxLength = 5
        Me.Clase_TextBoxEntero24.Name = "Clase_TextBoxEntero24"
        Me.Clase_TextBoxEntero24.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero24.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Location = New System.Drawing.Point(8, 459)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 20)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "23"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString22
        '
        Me.Clase_TextBoxString22.Location = New System.Drawing.Point(30, 439)
        Me.Clase_TextBoxString22.MaxLength = 20
        Me.Clase_TextBoxString22.Name = "Clase_TextBoxString22"
        Me.Clase_TextBoxString22.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString22.TabIndex = 6
        '
        'Clase_TextBoxEntero4
        '
        Me.Clase_TextBoxEntero4.Location = New System.Drawing.Point(134, 79)
        Me.Clase_TextBoxEntero4.MaxLength = 5
        Me.Clase_TextBoxEntero4.Name = "Clase_TextBoxEntero4"
        Me.Clase_TextBoxEntero4.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero4.TabIndex = 62
        Me.Clase_TextBoxEntero4.Visible = False
        '
        'Clase_TextBoxEntero23
        '
        Me.Clase_TextBoxEntero23.Location = New System.Drawing.Point(134, 459)
        Me.Clase_TextBoxEntero23.MaxLength = 5
        Me.Clase_TextBoxEntero23.Name = "Clase_TextBoxEntero23"
        Me.Clase_TextBoxEntero23.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero23.TabIndex = 5
        '
        'Clase_TextBoxString21
        '
        Me.Clase_TextBoxString21.Location = New System.Drawing.Point(30, 419)
        Me.Clase_TextBoxString21.MaxLength = 20
        Me.Clase_TextBoxString21.Name = "Clase_TextBoxString21"
        Me.Clase_TextBoxString21.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString21.TabIndex = 8
        '
        'Clase_TextBoxString3
        '
        Me.Clase_TextBoxString3.Location = New System.Drawing.Point(30, 59)
        Me.Clase_TextBoxString3.MaxLength = 20
        Me.Clase_TextBoxString3.Name = "Clase_TextBoxString3"
        Me.Clase_TextBoxString3.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString3.TabIndex = 64
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(8, 439)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 20)
        Me.Label29.TabIndex = 63
        Me.Label29.Text = "22"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero22
        '
        Me.Clase_TextBoxEntero22.Location = New System.Drawing.Point(134, 439)
        Me.Clase_TextBoxEntero22.MaxLength = 5
        Me.Clase_TextBoxEntero22.Name = "Clase_TextBoxEntero22"
        Me.Clase_TextBoxEntero22.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero22.TabIndex = 7
        '
        'Clase_TextBoxEntero5
        '
        Me.Clase_TextBoxEntero5.Location = New System.Drawing.Point(134, 99)
        Me.Clase_TextBoxEntero5.MaxLength = 5
        Me.Clase_TextBoxEntero5.Name = "Clase_TextBoxEntero5"
        Me.Clase_TextBoxEntero5.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero5.TabIndex = 59
        Me.Clase_TextBoxEntero5.Visible = False
        '
        'Clase_TextBoxString4
        '
        Me.Clase_TextBoxString4.Location = New System.Drawing.Point(30, 79)
        Me.Clase_TextBoxString4.MaxLength = 20
        Me.Clase_TextBoxString4.Name = "Clase_TextBoxString4"
        Me.Clase_TextBoxString4.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString4.TabIndex = 61
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Location = New System.Drawing.Point(8, 419)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 20)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "21"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero21
        '
        Me.Clase_TextBoxEntero21.Location = New System.Drawing.Point(134, 419)
        Me.Clase_TextBoxEntero21.MaxLength = 5
        Me.Clase_TextBoxEntero21.Name = "Clase_TextBoxEntero21"
        Me.Clase_TextBoxEntero21.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero21.TabIndex = 9
        Me.Clase_TextBoxEntero21.Visible = False
        '
        'Clase_TextBoxString5
        '
        Me.Clase_TextBoxString5.Location = New System.Drawing.Point(30, 99)
        Me.Clase_TextBoxString5.MaxLength = 20
        Me.Clase_TextBoxString5.Name = "Clase_TextBoxString5"
        Me.Clase_TextBoxString5.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString5.TabIndex = 58
        '
        'Clase_TextBoxString20
        '
        Me.Clase_TextBoxString20.Location = New System.Drawing.Point(30, 399)
        Me.Clase_TextBoxString20.MaxLength = 20
        Me.Clase_TextBoxString20.Name = "Clase_TextBoxString20"
        Me.Clase_TextBoxString20.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString20.TabIndex = 13
        '
        'Clase_TextBoxEntero6
        '
        Me.Clase_TextBoxEntero6.Location = New System.Drawing.Point(134, 119)
        Me.Clase_TextBoxEntero6.MaxLength = 5
        Me.Clase_TextBoxEntero6.Name = "Clase_TextBoxEntero6"
        Me.Clase_TextBoxEntero6.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero6.TabIndex = 56
        Me.Clase_TextBoxEntero6.Visible = False
        '
        'Clase_TextBoxEntero20
        '
        Me.Clase_TextBoxEntero20.Location = New System.Drawing.Point(134, 399)
        Me.Clase_TextBoxEntero20.MaxLength = 5
        Me.Clase_TextBoxEntero20.Name = "Clase_TextBoxEntero20"
        Me.Clase_TextBoxEntero20.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero20.TabIndex = 14
        Me.Clase_TextBoxEntero20.Visible = False
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Location = New System.Drawing.Point(8, 399)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 20)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "20"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString19
        '
        Me.Clase_TextBoxString19.Location = New System.Drawing.Point(30, 379)
        Me.Clase_TextBoxString19.MaxLength = 20
        Me.Clase_TextBoxString19.Name = "Clase_TextBoxString19"
        Me.Clase_TextBoxString19.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString19.TabIndex = 16
        '
        'Clase_TextBoxString6
        '
        Me.Clase_TextBoxString6.Location = New System.Drawing.Point(30, 119)
        Me.Clase_TextBoxString6.MaxLength = 20
        Me.Clase_TextBoxString6.Name = "Clase_TextBoxString6"
        Me.Clase_TextBoxString6.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString6.TabIndex = 55
        '
        'Clase_TextBoxEntero19
        '
        Me.Clase_TextBoxEntero19.Location = New System.Drawing.Point(134, 379)
        Me.Clase_TextBoxEntero19.MaxLength = 5
        Me.Clase_TextBoxEntero19.Name = "Clase_TextBoxEntero19"
        Me.Clase_TextBoxEntero19.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero19.TabIndex = 17
        Me.Clase_TextBoxEntero19.Visible = False
        '
        'Clase_TextBoxEntero7
        '
        Me.Clase_TextBoxEntero7.Location = New System.Drawing.Point(134, 139)
        Me.Clase_TextBoxEntero7.MaxLength = 5
        Me.Clase_TextBoxEntero7.Name = "Clase_TextBoxEntero7"
        Me.Clase_TextBoxEntero7.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero7.TabIndex = 53
        Me.Clase_TextBoxEntero7.Visible = False
        '
        'Clase_TextBoxString18
        '
        Me.Clase_TextBoxString18.Location = New System.Drawing.Point(30, 359)
        Me.Clase_TextBoxString18.MaxLength = 20
        Me.Clase_TextBoxString18.Name = "Clase_TextBoxString18"
        Me.Clase_TextBoxString18.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString18.TabIndex = 19
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(8, 379)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 20)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "19"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero18
        '
        Me.Clase_TextBoxEntero18.Location = New System.Drawing.Point(134, 359)
        Me.Clase_TextBoxEntero18.MaxLength = 5
        Me.Clase_TextBoxEntero18.Name = "Clase_TextBoxEntero18"
        Me.Clase_TextBoxEntero18.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero18.TabIndex = 20
        Me.Clase_TextBoxEntero18.Visible = False
        '
        'Clase_TextBoxString7
        '
        Me.Clase_TextBoxString7.Location = New System.Drawing.Point(30, 139)
        Me.Clase_TextBoxString7.MaxLength = 20
        Me.Clase_TextBoxString7.Name = "Clase_TextBoxString7"
        Me.Clase_TextBoxString7.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString7.TabIndex = 52
        '
        'Clase_TextBoxString17
        '
        Me.Clase_TextBoxString17.Location = New System.Drawing.Point(30, 339)
        Me.Clase_TextBoxString17.MaxLength = 20
        Me.Clase_TextBoxString17.Name = "Clase_TextBoxString17"
        Me.Clase_TextBoxString17.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString17.TabIndex = 22
        '
        'Clase_TextBoxEntero8
        '
        Me.Clase_TextBoxEntero8.Location = New System.Drawing.Point(134, 160)
        Me.Clase_TextBoxEntero8.MaxLength = 5
        Me.Clase_TextBoxEntero8.Name = "Clase_TextBoxEntero8"
        Me.Clase_TextBoxEntero8.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero8.TabIndex = 50
        Me.Clase_TextBoxEntero8.Visible = False
        '
        'Clase_TextBoxEntero17
        '
        Me.Clase_TextBoxEntero17.Location = New System.Drawing.Point(134, 339)
        Me.Clase_TextBoxEntero17.MaxLength = 5
        Me.Clase_TextBoxEntero17.Name = "Clase_TextBoxEntero17"
        Me.Clase_TextBoxEntero17.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero17.TabIndex = 23
        Me.Clase_TextBoxEntero17.Visible = False
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Location = New System.Drawing.Point(8, 359)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 20)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "18"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString16
        '
        Me.Clase_TextBoxString16.Location = New System.Drawing.Point(30, 319)
        Me.Clase_TextBoxString16.MaxLength = 20
        Me.Clase_TextBoxString16.Name = "Clase_TextBoxString16"
        Me.Clase_TextBoxString16.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString16.TabIndex = 25
        '
        'Clase_TextBoxString8
        '
        Me.Clase_TextBoxString8.Location = New System.Drawing.Point(30, 160)
        Me.Clase_TextBoxString8.MaxLength = 20
        Me.Clase_TextBoxString8.Name = "Clase_TextBoxString8"
        Me.Clase_TextBoxString8.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString8.TabIndex = 49
        '
        'Clase_TextBoxEntero16
        '
        Me.Clase_TextBoxEntero16.Location = New System.Drawing.Point(134, 319)
        Me.Clase_TextBoxEntero16.MaxLength = 5
        Me.Clase_TextBoxEntero16.Name = "Clase_TextBoxEntero16"
        Me.Clase_TextBoxEntero16.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero16.TabIndex = 26
        Me.Clase_TextBoxEntero16.Visible = False
        '
        'Clase_TextBoxEntero9
        '
        Me.Clase_TextBoxEntero9.Location = New System.Drawing.Point(134, 180)
        Me.Clase_TextBoxEntero9.MaxLength = 5
        Me.Clase_TextBoxEntero9.Name = "Clase_TextBoxEntero9"
        Me.Clase_TextBoxEntero9.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero9.TabIndex = 47
        Me.Clase_TextBoxEntero9.Visible = False
        '
        'Clase_TextBoxEntero15
        '
        Me.Clase_TextBoxEntero15.Location = New System.Drawing.Point(134, 299)
        Me.Clase_TextBoxEntero15.MaxLength = 5
        Me.Clase_TextBoxEntero15.Name = "Clase_TextBoxEntero15"
        Me.Clase_TextBoxEntero15.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero15.TabIndex = 29
        Me.Clase_TextBoxEntero15.Visible = False
        '
        'Clase_TextBoxString15
        '
        Me.Clase_TextBoxString15.Location = New System.Drawing.Point(30, 299)
        Me.Clase_TextBoxString15.MaxLength = 20
        Me.Clase_TextBoxString15.Name = "Clase_TextBoxString15"
        Me.Clase_TextBoxString15.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString15.TabIndex = 28
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(8, 339)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 20)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "17"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString9
        '
        Me.Clase_TextBoxString9.Location = New System.Drawing.Point(30, 180)
        Me.Clase_TextBoxString9.MaxLength = 20
        Me.Clase_TextBoxString9.Name = "Clase_TextBoxString9"
        Me.Clase_TextBoxString9.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString9.TabIndex = 46
        '
        'Clase_TextBoxString14
        '
        Me.Clase_TextBoxString14.Location = New System.Drawing.Point(30, 279)
        Me.Clase_TextBoxString14.MaxLength = 20
        Me.Clase_TextBoxString14.Name = "Clase_TextBoxString14"
        Me.Clase_TextBoxString14.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString14.TabIndex = 31
        '
        'Clase_TextBoxEntero10
        '
        Me.Clase_TextBoxEntero10.Location = New System.Drawing.Point(134, 199)
        Me.Clase_TextBoxEntero10.MaxLength = 5
        Me.Clase_TextBoxEntero10.Name = "Clase_TextBoxEntero10"
        Me.Clase_TextBoxEntero10.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero10.TabIndex = 44
        Me.Clase_TextBoxEntero10.Visible = False
        '
        'Clase_TextBoxEntero14
        '
        Me.Clase_TextBoxEntero14.Location = New System.Drawing.Point(134, 279)
        Me.Clase_TextBoxEntero14.MaxLength = 5
        Me.Clase_TextBoxEntero14.Name = "Clase_TextBoxEntero14"
        Me.Clase_TextBoxEntero14.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero14.TabIndex = 32
        Me.Clase_TextBoxEntero14.Visible = False
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Location = New System.Drawing.Point(8, 319)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 20)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "16"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString13
        '
        Me.Clase_TextBoxString13.Location = New System.Drawing.Point(30, 259)
        Me.Clase_TextBoxString13.MaxLength = 20
        Me.Clase_TextBoxString13.Name = "Clase_TextBoxString13"
        Me.Clase_TextBoxString13.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString13.TabIndex = 34
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Location = New System.Drawing.Point(8, 299)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(22, 20)
        Me.Label36.TabIndex = 42
        Me.Label36.Text = "15"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero13
        '
        Me.Clase_TextBoxEntero13.Location = New System.Drawing.Point(134, 259)
        Me.Clase_TextBoxEntero13.MaxLength = 5
        Me.Clase_TextBoxEntero13.Name = "Clase_TextBoxEntero13"
        Me.Clase_TextBoxEntero13.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero13.TabIndex = 35
        Me.Clase_TextBoxEntero13.Visible = False
        '
        'Clase_TextBoxEntero11
        '
        Me.Clase_TextBoxEntero11.Location = New System.Drawing.Point(134, 219)
        Me.Clase_TextBoxEntero11.MaxLength = 5
        Me.Clase_TextBoxEntero11.Name = "Clase_TextBoxEntero11"
        Me.Clase_TextBoxEntero11.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero11.TabIndex = 41
        Me.Clase_TextBoxEntero11.Visible = False
        '
        'Clase_TextBoxString12
        '
        Me.Clase_TextBoxString12.Location = New System.Drawing.Point(30, 239)
        Me.Clase_TextBoxString12.MaxLength = 20
        Me.Clase_TextBoxString12.Name = "Clase_TextBoxString12"
        Me.Clase_TextBoxString12.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString12.TabIndex = 37
        '
        'Clase_TextBoxString10
        '
        Me.Clase_TextBoxString10.Location = New System.Drawing.Point(30, 199)
        Me.Clase_TextBoxString10.MaxLength = 20
        Me.Clase_TextBoxString10.Name = "Clase_TextBoxString10"
        Me.Clase_TextBoxString10.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString10.TabIndex = 43
        '
        'Clase_TextBoxEntero12
        '
        Me.Clase_TextBoxEntero12.Location = New System.Drawing.Point(134, 239)
        Me.Clase_TextBoxEntero12.MaxLength = 5
        Me.Clase_TextBoxEntero12.Name = "Clase_TextBoxEntero12"
        Me.Clase_TextBoxEntero12.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero12.TabIndex = 38
        Me.Clase_TextBoxEntero12.Visible = False
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Location = New System.Drawing.Point(8, 279)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(22, 20)
        Me.Label37.TabIndex = 39
        Me.Label37.Text = "14"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString11
        '
        Me.Clase_TextBoxString11.Location = New System.Drawing.Point(30, 219)
        Me.Clase_TextBoxString11.MaxLength = 20
        Me.Clase_TextBoxString11.Name = "Clase_TextBoxString11"
        Me.Clase_TextBoxString11.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString11.TabIndex = 40
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Location = New System.Drawing.Point(8, 259)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(22, 20)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "13"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(8, 239)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(22, 20)
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "12"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(8, 219)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(22, 20)
        Me.Label40.TabIndex = 30
        Me.Label40.Text = "11"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Location = New System.Drawing.Point(8, 199)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(22, 20)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "10"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(8, 179)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(22, 20)
        Me.Label42.TabIndex = 24
        Me.Label42.Text = "09"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Location = New System.Drawing.Point(8, 159)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 20)
        Me.Label43.TabIndex = 21
        Me.Label43.Text = "08"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Location = New System.Drawing.Point(8, 139)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(22, 20)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "07"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(8, 119)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(22, 20)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "06"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Location = New System.Drawing.Point(8, 99)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(22, 20)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "05"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Location = New System.Drawing.Point(8, 79)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(22, 20)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "04"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Location = New System.Drawing.Point(8, 59)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(22, 20)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "03"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Location = New System.Drawing.Point(8, 39)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(22, 20)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "02"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Location = New System.Drawing.Point(8, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(22, 20)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "01"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero26)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero27)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString26)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString50)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero39)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero50)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString49)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString48)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero49)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero28)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString47)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString27)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero48)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString46)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero29)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero47)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString28)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero30)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero46)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString29)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString45)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero45)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero31)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString44)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString30)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero44)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString43)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero32)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero43)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString31)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString42)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero42)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero33)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString41)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString32)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero41)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString40)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero34)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero40)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString33)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString39)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero35)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString34)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero36)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString36)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString35)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero37)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString37)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxEntero38)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Clase_TextBoxString38)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.Label67)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.Label69)
        Me.GroupBox2.Controls.Add(Me.Label70)
        Me.GroupBox2.Controls.Add(Me.Label71)
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.Label74)
        Me.GroupBox2.Controls.Add(Me.Label75)
        Me.GroupBox2.Location = New System.Drawing.Point(201, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(183, 528)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cortesias y Descuentos"
        '
        'Clase_TextBoxEntero26
        '
        Me.Clase_TextBoxEntero26.Location = New System.Drawing.Point(134, 19)
        Me.Clase_TextBoxEntero26.MaxLength = 5
        Me.Clase_TextBoxEntero26.Name = "Clase_TextBoxEntero26"
        Me.Clase_TextBoxEntero26.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero26.TabIndex = 71
        Me.Clase_TextBoxEntero26.Visible = False
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Location = New System.Drawing.Point(8, 499)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(22, 20)
        Me.Label51.TabIndex = 72
        Me.Label51.Text = "25"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(8, 479)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 20)
        Me.Label52.TabIndex = 69
        Me.Label52.Text = "24"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero27
        '
        Me.Clase_TextBoxEntero27.Location = New System.Drawing.Point(134, 39)
        Me.Clase_TextBoxEntero27.MaxLength = 5
        Me.Clase_TextBoxEntero27.Name = "Clase_TextBoxEntero27"
        Me.Clase_TextBoxEntero27.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero27.TabIndex = 68
        Me.Clase_TextBoxEntero27.Visible = False
        '
        'Clase_TextBoxString26
        '
        Me.Clase_TextBoxString26.Location = New System.Drawing.Point(30, 19)
        Me.Clase_TextBoxString26.MaxLength = 20
        Me.Clase_TextBoxString26.Name = "Clase_TextBoxString26"
        Me.Clase_TextBoxString26.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString26.TabIndex = 70
        '
        'Clase_TextBoxString50
        '
        Me.Clase_TextBoxString50.Location = New System.Drawing.Point(30, 499)
        Me.Clase_TextBoxString50.MaxLength = 20
        Me.Clase_TextBoxString50.Name = "Clase_TextBoxString50"
        Me.Clase_TextBoxString50.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString50.TabIndex = 0
        '
        'Clase_TextBoxEntero39
        '
        Me.Clase_TextBoxEntero39.Location = New System.Drawing.Point(134, 279)
        Me.Clase_TextBoxEntero39.MaxLength = 5
        Me.Clase_TextBoxEntero39.Name = "Clase_TextBoxEntero39"
        Me.Clase_TextBoxEntero39.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero39.TabIndex = 32
        Me.Clase_TextBoxEntero39.Visible = False
        '
        'Clase_TextBoxEntero50
        '
        Me.Clase_TextBoxEntero50.Location = New System.Drawing.Point(134, 499)
        Me.Clase_TextBoxEntero50.MaxLength = 5
        Me.Clase_TextBoxEntero50.Name = "Clase_TextBoxEntero50"
        Me.Clase_TextBoxEntero50.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero50.TabIndex = 1
        '
        'Clase_TextBoxString49
        '
        Me.Clase_TextBoxString49.Location = New System.Drawing.Point(30, 479)
        Me.Clase_TextBoxString49.MaxLength = 20
        Me.Clase_TextBoxString49.Name = "Clase_TextBoxString49"
        Me.Clase_TextBoxString49.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString49.TabIndex = 2
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.Location = New System.Drawing.Point(8, 459)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(22, 20)
        Me.Label53.TabIndex = 66
        Me.Label53.Text = "23"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString48
        '
        Me.Clase_TextBoxString48.Location = New System.Drawing.Point(30, 459)
        Me.Clase_TextBoxString48.MaxLength = 20
        Me.Clase_TextBoxString48.Name = "Clase_TextBoxString48"
        Me.Clase_TextBoxString48.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString48.TabIndex = 4
        '
        'Clase_TextBoxEntero49
        '
        Me.Clase_TextBoxEntero49.Location = New System.Drawing.Point(134, 479)
        Me.Clase_TextBoxEntero49.MaxLength = 5
        Me.Clase_TextBoxEntero49.Name = "Clase_TextBoxEntero49"
        Me.Clase_TextBoxEntero49.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero49.TabIndex = 3
        '
        'Clase_TextBoxEntero28
        '
        Me.Clase_TextBoxEntero28.Location = New System.Drawing.Point(134, 59)
        Me.Clase_TextBoxEntero28.MaxLength = 5
        Me.Clase_TextBoxEntero28.Name = "Clase_TextBoxEntero28"
        Me.Clase_TextBoxEntero28.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero28.TabIndex = 65
        Me.Clase_TextBoxEntero28.Visible = False
        '
        'Clase_TextBoxString47
        '
        Me.Clase_TextBoxString47.Location = New System.Drawing.Point(30, 439)
        Me.Clase_TextBoxString47.MaxLength = 20
        Me.Clase_TextBoxString47.Name = "Clase_TextBoxString47"
        Me.Clase_TextBoxString47.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString47.TabIndex = 6
        '
        'Clase_TextBoxString27
        '
        Me.Clase_TextBoxString27.Location = New System.Drawing.Point(30, 39)
        Me.Clase_TextBoxString27.MaxLength = 20
        Me.Clase_TextBoxString27.Name = "Clase_TextBoxString27"
        Me.Clase_TextBoxString27.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString27.TabIndex = 67
        '
        'Clase_TextBoxEntero48
        '
        Me.Clase_TextBoxEntero48.Location = New System.Drawing.Point(134, 459)
        Me.Clase_TextBoxEntero48.MaxLength = 5
        Me.Clase_TextBoxEntero48.Name = "Clase_TextBoxEntero48"
        Me.Clase_TextBoxEntero48.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero48.TabIndex = 5
        '
        'Clase_TextBoxString46
        '
        Me.Clase_TextBoxString46.Location = New System.Drawing.Point(30, 419)
        Me.Clase_TextBoxString46.MaxLength = 20
        Me.Clase_TextBoxString46.Name = "Clase_TextBoxString46"
        Me.Clase_TextBoxString46.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString46.TabIndex = 8
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label54.Location = New System.Drawing.Point(8, 439)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 20)
        Me.Label54.TabIndex = 63
        Me.Label54.Text = "22"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero29
        '
        Me.Clase_TextBoxEntero29.Location = New System.Drawing.Point(134, 79)
        Me.Clase_TextBoxEntero29.MaxLength = 5
        Me.Clase_TextBoxEntero29.Name = "Clase_TextBoxEntero29"
        Me.Clase_TextBoxEntero29.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero29.TabIndex = 62
        Me.Clase_TextBoxEntero29.Visible = False
        '
        'Clase_TextBoxEntero47
        '
        Me.Clase_TextBoxEntero47.Location = New System.Drawing.Point(134, 439)
        Me.Clase_TextBoxEntero47.MaxLength = 5
        Me.Clase_TextBoxEntero47.Name = "Clase_TextBoxEntero47"
        Me.Clase_TextBoxEntero47.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero47.TabIndex = 7
        '
        'Clase_TextBoxString28
        '
        Me.Clase_TextBoxString28.Location = New System.Drawing.Point(30, 59)
        Me.Clase_TextBoxString28.MaxLength = 20
        Me.Clase_TextBoxString28.Name = "Clase_TextBoxString28"
        Me.Clase_TextBoxString28.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString28.TabIndex = 64
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Location = New System.Drawing.Point(8, 419)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(22, 20)
        Me.Label55.TabIndex = 60
        Me.Label55.Text = "21"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero30
        '
        Me.Clase_TextBoxEntero30.Location = New System.Drawing.Point(134, 99)
        Me.Clase_TextBoxEntero30.MaxLength = 5
        Me.Clase_TextBoxEntero30.Name = "Clase_TextBoxEntero30"
        Me.Clase_TextBoxEntero30.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero30.TabIndex = 59
        Me.Clase_TextBoxEntero30.Visible = False
        '
        'Clase_TextBoxEntero46
        '
        Me.Clase_TextBoxEntero46.Location = New System.Drawing.Point(134, 419)
        Me.Clase_TextBoxEntero46.MaxLength = 5
        Me.Clase_TextBoxEntero46.Name = "Clase_TextBoxEntero46"
        Me.Clase_TextBoxEntero46.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero46.TabIndex = 9
        Me.Clase_TextBoxEntero46.Visible = False
        '
        'Clase_TextBoxString29
        '
        Me.Clase_TextBoxString29.Location = New System.Drawing.Point(30, 79)
        Me.Clase_TextBoxString29.MaxLength = 20
        Me.Clase_TextBoxString29.Name = "Clase_TextBoxString29"
        Me.Clase_TextBoxString29.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString29.TabIndex = 61
        '
        'Clase_TextBoxString45
        '
        Me.Clase_TextBoxString45.Location = New System.Drawing.Point(30, 399)
        Me.Clase_TextBoxString45.MaxLength = 20
        Me.Clase_TextBoxString45.Name = "Clase_TextBoxString45"
        Me.Clase_TextBoxString45.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString45.TabIndex = 13
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label56.Location = New System.Drawing.Point(8, 399)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(22, 20)
        Me.Label56.TabIndex = 57
        Me.Label56.Text = "20"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero45
        '
        Me.Clase_TextBoxEntero45.Location = New System.Drawing.Point(134, 399)
        Me.Clase_TextBoxEntero45.MaxLength = 5
        Me.Clase_TextBoxEntero45.Name = "Clase_TextBoxEntero45"
        Me.Clase_TextBoxEntero45.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero45.TabIndex = 14
        Me.Clase_TextBoxEntero45.Visible = False
        '
        'Clase_TextBoxEntero31
        '
        Me.Clase_TextBoxEntero31.Location = New System.Drawing.Point(134, 119)
        Me.Clase_TextBoxEntero31.MaxLength = 5
        Me.Clase_TextBoxEntero31.Name = "Clase_TextBoxEntero31"
        Me.Clase_TextBoxEntero31.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero31.TabIndex = 56
        Me.Clase_TextBoxEntero31.Visible = False
        '
        'Clase_TextBoxString44
        '
        Me.Clase_TextBoxString44.Location = New System.Drawing.Point(30, 379)
        Me.Clase_TextBoxString44.MaxLength = 20
        Me.Clase_TextBoxString44.Name = "Clase_TextBoxString44"
        Me.Clase_TextBoxString44.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString44.TabIndex = 16
        '
        'Clase_TextBoxString30
        '
        Me.Clase_TextBoxString30.Location = New System.Drawing.Point(30, 99)
        Me.Clase_TextBoxString30.MaxLength = 20
        Me.Clase_TextBoxString30.Name = "Clase_TextBoxString30"
        Me.Clase_TextBoxString30.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString30.TabIndex = 58
        '
        'Clase_TextBoxEntero44
        '
        Me.Clase_TextBoxEntero44.Location = New System.Drawing.Point(134, 379)
        Me.Clase_TextBoxEntero44.MaxLength = 5
        Me.Clase_TextBoxEntero44.Name = "Clase_TextBoxEntero44"
        Me.Clase_TextBoxEntero44.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero44.TabIndex = 17
        Me.Clase_TextBoxEntero44.Visible = False
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label57.Location = New System.Drawing.Point(8, 379)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(22, 20)
        Me.Label57.TabIndex = 54
        Me.Label57.Text = "19"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString43
        '
        Me.Clase_TextBoxString43.Location = New System.Drawing.Point(30, 359)
        Me.Clase_TextBoxString43.MaxLength = 20
        Me.Clase_TextBoxString43.Name = "Clase_TextBoxString43"
        Me.Clase_TextBoxString43.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString43.TabIndex = 19
        '
        'Clase_TextBoxEntero32
        '
        Me.Clase_TextBoxEntero32.Location = New System.Drawing.Point(134, 139)
        Me.Clase_TextBoxEntero32.MaxLength = 5
        Me.Clase_TextBoxEntero32.Name = "Clase_TextBoxEntero32"
        Me.Clase_TextBoxEntero32.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero32.TabIndex = 53
        Me.Clase_TextBoxEntero32.Visible = False
        '
        'Clase_TextBoxEntero43
        '
        Me.Clase_TextBoxEntero43.Location = New System.Drawing.Point(134, 359)
        Me.Clase_TextBoxEntero43.MaxLength = 5
        Me.Clase_TextBoxEntero43.Name = "Clase_TextBoxEntero43"
        Me.Clase_TextBoxEntero43.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero43.TabIndex = 20
        Me.Clase_TextBoxEntero43.Visible = False
        '
        'Clase_TextBoxString31
        '
        Me.Clase_TextBoxString31.Location = New System.Drawing.Point(30, 119)
        Me.Clase_TextBoxString31.MaxLength = 20
        Me.Clase_TextBoxString31.Name = "Clase_TextBoxString31"
        Me.Clase_TextBoxString31.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString31.TabIndex = 55
        '
        'Clase_TextBoxString42
        '
        Me.Clase_TextBoxString42.Location = New System.Drawing.Point(30, 339)
        Me.Clase_TextBoxString42.MaxLength = 20
        Me.Clase_TextBoxString42.Name = "Clase_TextBoxString42"
        Me.Clase_TextBoxString42.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString42.TabIndex = 22
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label58.Location = New System.Drawing.Point(8, 359)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(22, 20)
        Me.Label58.TabIndex = 51
        Me.Label58.Text = "18"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero42
        '
        Me.Clase_TextBoxEntero42.Location = New System.Drawing.Point(134, 339)
        Me.Clase_TextBoxEntero42.MaxLength = 5
        Me.Clase_TextBoxEntero42.Name = "Clase_TextBoxEntero42"
        Me.Clase_TextBoxEntero42.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero42.TabIndex = 23
        Me.Clase_TextBoxEntero42.Visible = False
        '
        'Clase_TextBoxEntero33
        '
        Me.Clase_TextBoxEntero33.Location = New System.Drawing.Point(134, 159)
        Me.Clase_TextBoxEntero33.MaxLength = 5
        Me.Clase_TextBoxEntero33.Name = "Clase_TextBoxEntero33"
        Me.Clase_TextBoxEntero33.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero33.TabIndex = 50
        Me.Clase_TextBoxEntero33.Visible = False
        '
        'Clase_TextBoxString41
        '
        Me.Clase_TextBoxString41.Location = New System.Drawing.Point(30, 319)
        Me.Clase_TextBoxString41.MaxLength = 20
        Me.Clase_TextBoxString41.Name = "Clase_TextBoxString41"
        Me.Clase_TextBoxString41.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString41.TabIndex = 25
        '
        'Clase_TextBoxString32
        '
        Me.Clase_TextBoxString32.Location = New System.Drawing.Point(30, 139)
        Me.Clase_TextBoxString32.MaxLength = 20
        Me.Clase_TextBoxString32.Name = "Clase_TextBoxString32"
        Me.Clase_TextBoxString32.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString32.TabIndex = 52
        '
        'Clase_TextBoxEntero41
        '
        Me.Clase_TextBoxEntero41.Location = New System.Drawing.Point(134, 319)
        Me.Clase_TextBoxEntero41.MaxLength = 5
        Me.Clase_TextBoxEntero41.Name = "Clase_TextBoxEntero41"
        Me.Clase_TextBoxEntero41.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero41.TabIndex = 26
        Me.Clase_TextBoxEntero41.Visible = False
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label59.Location = New System.Drawing.Point(8, 339)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 20)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "17"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString40
        '
        Me.Clase_TextBoxString40.Location = New System.Drawing.Point(30, 299)
        Me.Clase_TextBoxString40.MaxLength = 20
        Me.Clase_TextBoxString40.Name = "Clase_TextBoxString40"
        Me.Clase_TextBoxString40.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString40.TabIndex = 28
        '
        'Clase_TextBoxEntero34
        '
        Me.Clase_TextBoxEntero34.Location = New System.Drawing.Point(134, 179)
        Me.Clase_TextBoxEntero34.MaxLength = 5
        Me.Clase_TextBoxEntero34.Name = "Clase_TextBoxEntero34"
        Me.Clase_TextBoxEntero34.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero34.TabIndex = 47
        Me.Clase_TextBoxEntero34.Visible = False
        '
        'Clase_TextBoxEntero40
        '
        Me.Clase_TextBoxEntero40.Location = New System.Drawing.Point(134, 299)
        Me.Clase_TextBoxEntero40.MaxLength = 5
        Me.Clase_TextBoxEntero40.Name = "Clase_TextBoxEntero40"
        Me.Clase_TextBoxEntero40.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero40.TabIndex = 29
        Me.Clase_TextBoxEntero40.Visible = False
        '
        'Clase_TextBoxString33
        '
        Me.Clase_TextBoxString33.Location = New System.Drawing.Point(30, 159)
        Me.Clase_TextBoxString33.MaxLength = 20
        Me.Clase_TextBoxString33.Name = "Clase_TextBoxString33"
        Me.Clase_TextBoxString33.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString33.TabIndex = 49
        '
        'Label60
        '
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label60.Location = New System.Drawing.Point(8, 319)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(22, 20)
        Me.Label60.TabIndex = 45
        Me.Label60.Text = "16"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString39
        '
        Me.Clase_TextBoxString39.Location = New System.Drawing.Point(30, 279)
        Me.Clase_TextBoxString39.MaxLength = 20
        Me.Clase_TextBoxString39.Name = "Clase_TextBoxString39"
        Me.Clase_TextBoxString39.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString39.TabIndex = 31
        '
        'Clase_TextBoxEntero35
        '
        Me.Clase_TextBoxEntero35.Location = New System.Drawing.Point(134, 199)
        Me.Clase_TextBoxEntero35.MaxLength = 5
        Me.Clase_TextBoxEntero35.Name = "Clase_TextBoxEntero35"
        Me.Clase_TextBoxEntero35.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero35.TabIndex = 44
        Me.Clase_TextBoxEntero35.Visible = False
        '
        'Clase_TextBoxString34
        '
        Me.Clase_TextBoxString34.Location = New System.Drawing.Point(30, 179)
        Me.Clase_TextBoxString34.MaxLength = 20
        Me.Clase_TextBoxString34.Name = "Clase_TextBoxString34"
        Me.Clase_TextBoxString34.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString34.TabIndex = 46
        '
        'Clase_TextBoxEntero36
        '
        Me.Clase_TextBoxEntero36.Location = New System.Drawing.Point(134, 219)
        Me.Clase_TextBoxEntero36.MaxLength = 5
        Me.Clase_TextBoxEntero36.Name = "Clase_TextBoxEntero36"
        Me.Clase_TextBoxEntero36.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero36.TabIndex = 41
        Me.Clase_TextBoxEntero36.Visible = False
        '
        'Clase_TextBoxString36
        '
        Me.Clase_TextBoxString36.Location = New System.Drawing.Point(30, 219)
        Me.Clase_TextBoxString36.MaxLength = 20
        Me.Clase_TextBoxString36.Name = "Clase_TextBoxString36"
        Me.Clase_TextBoxString36.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString36.TabIndex = 40
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label61.Location = New System.Drawing.Point(8, 299)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(22, 20)
        Me.Label61.TabIndex = 42
        Me.Label61.Text = "15"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString35
        '
        Me.Clase_TextBoxString35.Location = New System.Drawing.Point(30, 199)
        Me.Clase_TextBoxString35.MaxLength = 20
        Me.Clase_TextBoxString35.Name = "Clase_TextBoxString35"
        Me.Clase_TextBoxString35.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString35.TabIndex = 43
        '
        'Clase_TextBoxEntero37
        '
        Me.Clase_TextBoxEntero37.Location = New System.Drawing.Point(134, 239)
        Me.Clase_TextBoxEntero37.MaxLength = 5
        Me.Clase_TextBoxEntero37.Name = "Clase_TextBoxEntero37"
        Me.Clase_TextBoxEntero37.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero37.TabIndex = 38
        Me.Clase_TextBoxEntero37.Visible = False
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Location = New System.Drawing.Point(8, 279)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(22, 20)
        Me.Label62.TabIndex = 39
        Me.Label62.Text = "14"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString37
        '
        Me.Clase_TextBoxString37.Location = New System.Drawing.Point(30, 239)
        Me.Clase_TextBoxString37.MaxLength = 20
        Me.Clase_TextBoxString37.Name = "Clase_TextBoxString37"
        Me.Clase_TextBoxString37.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString37.TabIndex = 37
        '
        'Clase_TextBoxEntero38
        '
        Me.Clase_TextBoxEntero38.Location = New System.Drawing.Point(134, 259)
        Me.Clase_TextBoxEntero38.MaxLength = 5
        Me.Clase_TextBoxEntero38.Name = "Clase_TextBoxEntero38"
        Me.Clase_TextBoxEntero38.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero38.TabIndex = 35
        Me.Clase_TextBoxEntero38.Visible = False
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Location = New System.Drawing.Point(8, 259)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(22, 20)
        Me.Label63.TabIndex = 36
        Me.Label63.Text = "13"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString38
        '
        Me.Clase_TextBoxString38.Location = New System.Drawing.Point(30, 259)
        Me.Clase_TextBoxString38.MaxLength = 20
        Me.Clase_TextBoxString38.Name = "Clase_TextBoxString38"
        Me.Clase_TextBoxString38.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString38.TabIndex = 34
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Location = New System.Drawing.Point(8, 239)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(22, 20)
        Me.Label64.TabIndex = 33
        Me.Label64.Text = "12"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.Location = New System.Drawing.Point(8, 219)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(22, 20)
        Me.Label65.TabIndex = 30
        Me.Label65.Text = "11"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label66.Location = New System.Drawing.Point(8, 199)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(22, 20)
        Me.Label66.TabIndex = 27
        Me.Label66.Text = "10"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label67.Location = New System.Drawing.Point(8, 179)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(22, 20)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "09"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.Location = New System.Drawing.Point(8, 159)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(22, 20)
        Me.Label68.TabIndex = 21
        Me.Label68.Text = "08"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.Location = New System.Drawing.Point(8, 139)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(22, 20)
        Me.Label69.TabIndex = 18
        Me.Label69.Text = "07"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Location = New System.Drawing.Point(8, 119)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(22, 20)
        Me.Label70.TabIndex = 15
        Me.Label70.Text = "06"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Location = New System.Drawing.Point(8, 99)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(22, 20)
        Me.Label71.TabIndex = 12
        Me.Label71.Text = "05"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.Location = New System.Drawing.Point(8, 79)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(22, 20)
        Me.Label72.TabIndex = 10
        Me.Label72.Text = "04"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label73.Location = New System.Drawing.Point(8, 59)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(22, 20)
        Me.Label73.TabIndex = 9
        Me.Label73.Text = "03"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.Location = New System.Drawing.Point(8, 39)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(22, 20)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "02"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.Location = New System.Drawing.Point(8, 19)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(22, 20)
        Me.Label75.TabIndex = 7
        Me.Label75.Text = "01"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero51)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero52)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString51)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString75)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString64)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero75)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString74)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString73)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero74)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero53)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString72)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero73)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString52)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString71)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero54)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero72)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString53)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero55)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero71)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString54)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString70)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero70)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero56)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString69)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString55)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero69)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString68)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero57)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero68)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString56)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString67)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero67)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero58)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString66)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString57)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero66)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString65)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero59)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero65)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString58)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero60)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero64)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString59)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero61)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString61)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString60)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero62)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString62)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxEntero63)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Clase_TextBoxString63)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(390, 36)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(183, 528)
        Me.GroupBox3.TabIndex = 50
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Formas de pago"
        '
        'Clase_TextBoxEntero51
        '
        Me.Clase_TextBoxEntero51.Location = New System.Drawing.Point(134, 19)
        Me.Clase_TextBoxEntero51.MaxLength = 5
        Me.Clase_TextBoxEntero51.Name = "Clase_TextBoxEntero51"
        Me.Clase_TextBoxEntero51.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero51.TabIndex = 71
        Me.Clase_TextBoxEntero51.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 499)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 20)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "25"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 479)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 20)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "24"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero52
        '
        Me.Clase_TextBoxEntero52.Location = New System.Drawing.Point(134, 39)
        Me.Clase_TextBoxEntero52.MaxLength = 5
        Me.Clase_TextBoxEntero52.Name = "Clase_TextBoxEntero52"
        Me.Clase_TextBoxEntero52.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero52.TabIndex = 68
        Me.Clase_TextBoxEntero52.Visible = False
        '
        'Clase_TextBoxString51
        '
        Me.Clase_TextBoxString51.Location = New System.Drawing.Point(30, 19)
        Me.Clase_TextBoxString51.MaxLength = 20
        Me.Clase_TextBoxString51.Name = "Clase_TextBoxString51"
        Me.Clase_TextBoxString51.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString51.TabIndex = 70
        '
        'Clase_TextBoxString75
        '
        Me.Clase_TextBoxString75.Location = New System.Drawing.Point(30, 499)
        Me.Clase_TextBoxString75.MaxLength = 20
        Me.Clase_TextBoxString75.Name = "Clase_TextBoxString75"
        Me.Clase_TextBoxString75.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString75.TabIndex = 0
        '
        'Clase_TextBoxString64
        '
        Me.Clase_TextBoxString64.Location = New System.Drawing.Point(30, 279)
        Me.Clase_TextBoxString64.MaxLength = 20
        Me.Clase_TextBoxString64.Name = "Clase_TextBoxString64"
        Me.Clase_TextBoxString64.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString64.TabIndex = 31
        '
        'Clase_TextBoxEntero75
        '
        Me.Clase_TextBoxEntero75.Location = New System.Drawing.Point(134, 499)
        Me.Clase_TextBoxEntero75.MaxLength = 5
        Me.Clase_TextBoxEntero75.Name = "Clase_TextBoxEntero75"
        Me.Clase_TextBoxEntero75.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero75.TabIndex = 1
        '
        'Clase_TextBoxString74
        '
        Me.Clase_TextBoxString74.Location = New System.Drawing.Point(30, 479)
        Me.Clase_TextBoxString74.MaxLength = 20
        Me.Clase_TextBoxString74.Name = "Clase_TextBoxString74"
        Me.Clase_TextBoxString74.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString74.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(8, 459)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 20)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "23"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString73
        '
        Me.Clase_TextBoxString73.Location = New System.Drawing.Point(30, 459)
        Me.Clase_TextBoxString73.MaxLength = 20
        Me.Clase_TextBoxString73.Name = "Clase_TextBoxString73"
        Me.Clase_TextBoxString73.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString73.TabIndex = 4
        '
        'Clase_TextBoxEntero74
        '
        Me.Clase_TextBoxEntero74.Location = New System.Drawing.Point(134, 479)
        Me.Clase_TextBoxEntero74.MaxLength = 5
        Me.Clase_TextBoxEntero74.Name = "Clase_TextBoxEntero74"
        Me.Clase_TextBoxEntero74.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero74.TabIndex = 3
        '
        'Clase_TextBoxEntero53
        '
        Me.Clase_TextBoxEntero53.Location = New System.Drawing.Point(134, 59)
        Me.Clase_TextBoxEntero53.MaxLength = 5
        Me.Clase_TextBoxEntero53.Name = "Clase_TextBoxEntero53"
        Me.Clase_TextBoxEntero53.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero53.TabIndex = 65
        Me.Clase_TextBoxEntero53.Visible = False
        '
        'Clase_TextBoxString72
        '
        Me.Clase_TextBoxString72.Location = New System.Drawing.Point(30, 439)
        Me.Clase_TextBoxString72.MaxLength = 20
        Me.Clase_TextBoxString72.Name = "Clase_TextBoxString72"
        Me.Clase_TextBoxString72.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString72.TabIndex = 6
        '
        'Clase_TextBoxEntero73
        '
        Me.Clase_TextBoxEntero73.Location = New System.Drawing.Point(134, 459)
        Me.Clase_TextBoxEntero73.MaxLength = 5
        Me.Clase_TextBoxEntero73.Name = "Clase_TextBoxEntero73"
        Me.Clase_TextBoxEntero73.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero73.TabIndex = 5
        '
        'Clase_TextBoxString52
        '
        Me.Clase_TextBoxString52.Location = New System.Drawing.Point(30, 39)
        Me.Clase_TextBoxString52.MaxLength = 20
        Me.Clase_TextBoxString52.Name = "Clase_TextBoxString52"
        Me.Clase_TextBoxString52.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString52.TabIndex = 67
        '
        'Clase_TextBoxString71
        '
        Me.Clase_TextBoxString71.Location = New System.Drawing.Point(30, 419)
        Me.Clase_TextBoxString71.MaxLength = 20
        Me.Clase_TextBoxString71.Name = "Clase_TextBoxString71"
        Me.Clase_TextBoxString71.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString71.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(8, 439)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 20)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "22"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero54
        '
        Me.Clase_TextBoxEntero54.Location = New System.Drawing.Point(134, 79)
        Me.Clase_TextBoxEntero54.MaxLength = 5
        Me.Clase_TextBoxEntero54.Name = "Clase_TextBoxEntero54"
        Me.Clase_TextBoxEntero54.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero54.TabIndex = 62
        Me.Clase_TextBoxEntero54.Visible = False
        '
        'Clase_TextBoxEntero72
        '
        Me.Clase_TextBoxEntero72.Location = New System.Drawing.Point(134, 439)
        Me.Clase_TextBoxEntero72.MaxLength = 5
        Me.Clase_TextBoxEntero72.Name = "Clase_TextBoxEntero72"
        Me.Clase_TextBoxEntero72.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero72.TabIndex = 7
        '
        'Clase_TextBoxString53
        '
        Me.Clase_TextBoxString53.Location = New System.Drawing.Point(30, 59)
        Me.Clase_TextBoxString53.MaxLength = 20
        Me.Clase_TextBoxString53.Name = "Clase_TextBoxString53"
        Me.Clase_TextBoxString53.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString53.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(8, 419)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 20)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "21"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero55
        '
        Me.Clase_TextBoxEntero55.Location = New System.Drawing.Point(134, 99)
        Me.Clase_TextBoxEntero55.MaxLength = 5
        Me.Clase_TextBoxEntero55.Name = "Clase_TextBoxEntero55"
        Me.Clase_TextBoxEntero55.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero55.TabIndex = 59
        Me.Clase_TextBoxEntero55.Visible = False
        '
        'Clase_TextBoxEntero71
        '
        Me.Clase_TextBoxEntero71.Location = New System.Drawing.Point(134, 419)
        Me.Clase_TextBoxEntero71.MaxLength = 5
        Me.Clase_TextBoxEntero71.Name = "Clase_TextBoxEntero71"
        Me.Clase_TextBoxEntero71.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero71.TabIndex = 9
        Me.Clase_TextBoxEntero71.Visible = False
        '
        'Clase_TextBoxString54
        '
        Me.Clase_TextBoxString54.Location = New System.Drawing.Point(30, 79)
        Me.Clase_TextBoxString54.MaxLength = 20
        Me.Clase_TextBoxString54.Name = "Clase_TextBoxString54"
        Me.Clase_TextBoxString54.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString54.TabIndex = 61
        '
        'Clase_TextBoxString70
        '
        Me.Clase_TextBoxString70.Location = New System.Drawing.Point(30, 399)
        Me.Clase_TextBoxString70.MaxLength = 20
        Me.Clase_TextBoxString70.Name = "Clase_TextBoxString70"
        Me.Clase_TextBoxString70.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString70.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(8, 399)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 20)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "20"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero70
        '
        Me.Clase_TextBoxEntero70.Location = New System.Drawing.Point(134, 399)
        Me.Clase_TextBoxEntero70.MaxLength = 5
        Me.Clase_TextBoxEntero70.Name = "Clase_TextBoxEntero70"
        Me.Clase_TextBoxEntero70.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero70.TabIndex = 14
        Me.Clase_TextBoxEntero70.Visible = False
        '
        'Clase_TextBoxEntero56
        '
        Me.Clase_TextBoxEntero56.Location = New System.Drawing.Point(134, 119)
        Me.Clase_TextBoxEntero56.MaxLength = 5
        Me.Clase_TextBoxEntero56.Name = "Clase_TextBoxEntero56"
        Me.Clase_TextBoxEntero56.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero56.TabIndex = 56
        Me.Clase_TextBoxEntero56.Visible = False
        '
        'Clase_TextBoxString69
        '
        Me.Clase_TextBoxString69.Location = New System.Drawing.Point(30, 379)
        Me.Clase_TextBoxString69.MaxLength = 20
        Me.Clase_TextBoxString69.Name = "Clase_TextBoxString69"
        Me.Clase_TextBoxString69.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString69.TabIndex = 16
        '
        'Clase_TextBoxString55
        '
        Me.Clase_TextBoxString55.Location = New System.Drawing.Point(30, 99)
        Me.Clase_TextBoxString55.MaxLength = 20
        Me.Clase_TextBoxString55.Name = "Clase_TextBoxString55"
        Me.Clase_TextBoxString55.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString55.TabIndex = 58
        '
        'Clase_TextBoxEntero69
        '
        Me.Clase_TextBoxEntero69.Location = New System.Drawing.Point(134, 379)
        Me.Clase_TextBoxEntero69.MaxLength = 5
        Me.Clase_TextBoxEntero69.Name = "Clase_TextBoxEntero69"
        Me.Clase_TextBoxEntero69.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero69.TabIndex = 17
        Me.Clase_TextBoxEntero69.Visible = False
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(8, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 20)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "19"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString68
        '
        Me.Clase_TextBoxString68.Location = New System.Drawing.Point(30, 359)
        Me.Clase_TextBoxString68.MaxLength = 20
        Me.Clase_TextBoxString68.Name = "Clase_TextBoxString68"
        Me.Clase_TextBoxString68.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString68.TabIndex = 19
        '
        'Clase_TextBoxEntero57
        '
        Me.Clase_TextBoxEntero57.Location = New System.Drawing.Point(134, 139)
        Me.Clase_TextBoxEntero57.MaxLength = 5
        Me.Clase_TextBoxEntero57.Name = "Clase_TextBoxEntero57"
        Me.Clase_TextBoxEntero57.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero57.TabIndex = 53
        Me.Clase_TextBoxEntero57.Visible = False
        '
        'Clase_TextBoxEntero68
        '
        Me.Clase_TextBoxEntero68.Location = New System.Drawing.Point(134, 359)
        Me.Clase_TextBoxEntero68.MaxLength = 5
        Me.Clase_TextBoxEntero68.Name = "Clase_TextBoxEntero68"
        Me.Clase_TextBoxEntero68.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero68.TabIndex = 20
        Me.Clase_TextBoxEntero68.Visible = False
        '
        'Clase_TextBoxString56
        '
        Me.Clase_TextBoxString56.Location = New System.Drawing.Point(30, 119)
        Me.Clase_TextBoxString56.MaxLength = 20
        Me.Clase_TextBoxString56.Name = "Clase_TextBoxString56"
        Me.Clase_TextBoxString56.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString56.TabIndex = 55
        '
        'Clase_TextBoxString67
        '
        Me.Clase_TextBoxString67.Location = New System.Drawing.Point(30, 339)
        Me.Clase_TextBoxString67.MaxLength = 20
        Me.Clase_TextBoxString67.Name = "Clase_TextBoxString67"
        Me.Clase_TextBoxString67.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString67.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(8, 359)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 20)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "18"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero67
        '
        Me.Clase_TextBoxEntero67.Location = New System.Drawing.Point(134, 339)
        Me.Clase_TextBoxEntero67.MaxLength = 5
        Me.Clase_TextBoxEntero67.Name = "Clase_TextBoxEntero67"
        Me.Clase_TextBoxEntero67.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero67.TabIndex = 23
        Me.Clase_TextBoxEntero67.Visible = False
        '
        'Clase_TextBoxEntero58
        '
        Me.Clase_TextBoxEntero58.Location = New System.Drawing.Point(134, 159)
        Me.Clase_TextBoxEntero58.MaxLength = 5
        Me.Clase_TextBoxEntero58.Name = "Clase_TextBoxEntero58"
        Me.Clase_TextBoxEntero58.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero58.TabIndex = 50
        Me.Clase_TextBoxEntero58.Visible = False
        '
        'Clase_TextBoxString66
        '
        Me.Clase_TextBoxString66.Location = New System.Drawing.Point(30, 319)
        Me.Clase_TextBoxString66.MaxLength = 20
        Me.Clase_TextBoxString66.Name = "Clase_TextBoxString66"
        Me.Clase_TextBoxString66.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString66.TabIndex = 25
        '
        'Clase_TextBoxString57
        '
        Me.Clase_TextBoxString57.Location = New System.Drawing.Point(30, 139)
        Me.Clase_TextBoxString57.MaxLength = 20
        Me.Clase_TextBoxString57.Name = "Clase_TextBoxString57"
        Me.Clase_TextBoxString57.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString57.TabIndex = 52
        '
        'Clase_TextBoxEntero66
        '
        Me.Clase_TextBoxEntero66.Location = New System.Drawing.Point(134, 319)
        Me.Clase_TextBoxEntero66.MaxLength = 5
        Me.Clase_TextBoxEntero66.Name = "Clase_TextBoxEntero66"
        Me.Clase_TextBoxEntero66.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero66.TabIndex = 26
        Me.Clase_TextBoxEntero66.Visible = False
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(8, 339)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 20)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "17"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString65
        '
        Me.Clase_TextBoxString65.Location = New System.Drawing.Point(30, 299)
        Me.Clase_TextBoxString65.MaxLength = 20
        Me.Clase_TextBoxString65.Name = "Clase_TextBoxString65"
        Me.Clase_TextBoxString65.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString65.TabIndex = 28
        '
        'Clase_TextBoxEntero59
        '
        Me.Clase_TextBoxEntero59.Location = New System.Drawing.Point(134, 179)
        Me.Clase_TextBoxEntero59.MaxLength = 5
        Me.Clase_TextBoxEntero59.Name = "Clase_TextBoxEntero59"
        Me.Clase_TextBoxEntero59.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero59.TabIndex = 47
        Me.Clase_TextBoxEntero59.Visible = False
        '
        'Clase_TextBoxEntero65
        '
        Me.Clase_TextBoxEntero65.Location = New System.Drawing.Point(134, 299)
        Me.Clase_TextBoxEntero65.MaxLength = 5
        Me.Clase_TextBoxEntero65.Name = "Clase_TextBoxEntero65"
        Me.Clase_TextBoxEntero65.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero65.TabIndex = 29
        Me.Clase_TextBoxEntero65.Visible = False
        '
        'Clase_TextBoxString58
        '
        Me.Clase_TextBoxString58.Location = New System.Drawing.Point(30, 159)
        Me.Clase_TextBoxString58.MaxLength = 20
        Me.Clase_TextBoxString58.Name = "Clase_TextBoxString58"
        Me.Clase_TextBoxString58.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString58.TabIndex = 49
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(8, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 20)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "16"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxEntero60
        '
        Me.Clase_TextBoxEntero60.Location = New System.Drawing.Point(134, 199)
        Me.Clase_TextBoxEntero60.MaxLength = 5
        Me.Clase_TextBoxEntero60.Name = "Clase_TextBoxEntero60"
        Me.Clase_TextBoxEntero60.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero60.TabIndex = 44
        Me.Clase_TextBoxEntero60.Visible = False
        '
        'Clase_TextBoxEntero64
        '
        Me.Clase_TextBoxEntero64.Location = New System.Drawing.Point(134, 279)
        Me.Clase_TextBoxEntero64.MaxLength = 5
        Me.Clase_TextBoxEntero64.Name = "Clase_TextBoxEntero64"
        Me.Clase_TextBoxEntero64.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero64.TabIndex = 32
        Me.Clase_TextBoxEntero64.Visible = False
        '
        'Clase_TextBoxString59
        '
        Me.Clase_TextBoxString59.Location = New System.Drawing.Point(30, 179)
        Me.Clase_TextBoxString59.MaxLength = 20
        Me.Clase_TextBoxString59.Name = "Clase_TextBoxString59"
        Me.Clase_TextBoxString59.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString59.TabIndex = 46
        '
        'Clase_TextBoxEntero61
        '
        Me.Clase_TextBoxEntero61.Location = New System.Drawing.Point(134, 219)
        Me.Clase_TextBoxEntero61.MaxLength = 5
        Me.Clase_TextBoxEntero61.Name = "Clase_TextBoxEntero61"
        Me.Clase_TextBoxEntero61.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero61.TabIndex = 41
        Me.Clase_TextBoxEntero61.Visible = False
        '
        'Clase_TextBoxString61
        '
        Me.Clase_TextBoxString61.Location = New System.Drawing.Point(30, 219)
        Me.Clase_TextBoxString61.MaxLength = 20
        Me.Clase_TextBoxString61.Name = "Clase_TextBoxString61"
        Me.Clase_TextBoxString61.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString61.TabIndex = 40
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(8, 299)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 20)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "15"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString60
        '
        Me.Clase_TextBoxString60.Location = New System.Drawing.Point(30, 199)
        Me.Clase_TextBoxString60.MaxLength = 20
        Me.Clase_TextBoxString60.Name = "Clase_TextBoxString60"
        Me.Clase_TextBoxString60.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString60.TabIndex = 43
        '
        'Clase_TextBoxEntero62
        '
        Me.Clase_TextBoxEntero62.Location = New System.Drawing.Point(134, 239)
        Me.Clase_TextBoxEntero62.MaxLength = 5
        Me.Clase_TextBoxEntero62.Name = "Clase_TextBoxEntero62"
        Me.Clase_TextBoxEntero62.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero62.TabIndex = 38
        Me.Clase_TextBoxEntero62.Visible = False
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(8, 279)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 20)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "14"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString62
        '
        Me.Clase_TextBoxString62.Location = New System.Drawing.Point(30, 239)
        Me.Clase_TextBoxString62.MaxLength = 20
        Me.Clase_TextBoxString62.Name = "Clase_TextBoxString62"
        Me.Clase_TextBoxString62.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString62.TabIndex = 37
        '
        'Clase_TextBoxEntero63
        '
        Me.Clase_TextBoxEntero63.Location = New System.Drawing.Point(134, 259)
        Me.Clase_TextBoxEntero63.MaxLength = 5
        Me.Clase_TextBoxEntero63.Name = "Clase_TextBoxEntero63"
        Me.Clase_TextBoxEntero63.Size = New System.Drawing.Size(40, 20)
        Me.Clase_TextBoxEntero63.TabIndex = 35
        Me.Clase_TextBoxEntero63.Visible = False
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(8, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 20)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clase_TextBoxString63
        '
        Me.Clase_TextBoxString63.Location = New System.Drawing.Point(30, 259)
        Me.Clase_TextBoxString63.MaxLength = 20
        Me.Clase_TextBoxString63.Name = "Clase_TextBoxString63"
        Me.Clase_TextBoxString63.Size = New System.Drawing.Size(104, 20)
        Me.Clase_TextBoxString63.TabIndex = 34
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(8, 239)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 20)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "12"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(8, 219)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 20)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "11"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(8, 199)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 20)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "10"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(8, 179)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 20)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "09"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(8, 159)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 20)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "08"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(8, 139)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 20)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "07"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(8, 119)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 20)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "06"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(8, 99)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 20)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "05"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(8, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 20)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "04"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(8, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 20)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "03"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Location = New System.Drawing.Point(8, 39)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 20)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "02"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Location = New System.Drawing.Point(8, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 20)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "01"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(579, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(201, 528)
        Me.GroupBox4.TabIndex = 51
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Reporte 05 Ventas del dia"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(189, 503)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmCfg_ConfigurarRep05
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 612)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PicLogo)
        Me.Controls.Add(Me.tbaPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCfg_ConfigurarRep05"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "VENTAS  POS  -  Configurar reporte 05"
        CType(Me.ErrorProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
