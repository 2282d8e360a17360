Partial Public Class main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.msstyle = New System.Windows.Forms.OpenFileDialog()
        Me.ico1 = New System.Windows.Forms.OpenFileDialog()
        Me.ico2 = New System.Windows.Forms.OpenFileDialog()
        Me.ico3 = New System.Windows.Forms.OpenFileDialog()
        Me.ico4 = New System.Windows.Forms.OpenFileDialog()
        Me.ico5 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.issiPanelInfo = New System.Windows.Forms.Panel()
        Me.issiLblPathError = New System.Windows.Forms.Label()
        Me.urlIssiDisable = New System.Windows.Forms.LinkLabel()
        Me.urlIssiInfo = New System.Windows.Forms.LinkLabel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblInno = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioWall5 = New System.Windows.Forms.RadioButton()
        Me.RadioWall4 = New System.Windows.Forms.RadioButton()
        Me.RadioWall3 = New System.Windows.Forms.RadioButton()
        Me.RadioWall2 = New System.Windows.Forms.RadioButton()
        Me.RadioWall1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.WX1 = New System.Windows.Forms.Button()
        Me.wallbox1 = New System.Windows.Forms.TextBox()
        Me.wall1 = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.pictureEmpty = New System.Windows.Forms.PictureBox()
        Me.pictureElements = New System.Windows.Forms.PictureBox()
        Me.TX5 = New System.Windows.Forms.Button()
        Me.TX4 = New System.Windows.Forms.Button()
        Me.icoBox5 = New System.Windows.Forms.TextBox()
        Me.icoBox4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.icobutton5 = New System.Windows.Forms.Button()
        Me.icobutton4 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureNetwork = New System.Windows.Forms.PictureBox()
        Me.pictureDocuments = New System.Windows.Forms.PictureBox()
        Me.picturePc = New System.Windows.Forms.PictureBox()
        Me.TX2 = New System.Windows.Forms.Button()
        Me.TX3 = New System.Windows.Forms.Button()
        Me.TX1 = New System.Windows.Forms.Button()
        Me.icoBox3 = New System.Windows.Forms.TextBox()
        Me.icoBox2 = New System.Windows.Forms.TextBox()
        Me.icoBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.icobutton3 = New System.Windows.Forms.Button()
        Me.icobutton2 = New System.Windows.Forms.Button()
        Me.icobutton1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.themeboxname = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.comboOS = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.stylesX = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.msstylesBox = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.extraWallpapersX = New System.Windows.Forms.Button()
        Me.extrawallpaperButton = New System.Windows.Forms.Button()
        Me.extraWallpaperBox = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.RandomChk = New System.Windows.Forms.CheckBox()
        Me.dynamicChk = New System.Windows.Forms.CheckBox()
        Me.timeCmb = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupTransparency = New System.Windows.Forms.GroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.transEnable = New System.Windows.Forms.CheckBox()
        Me.TransBar = New System.Windows.Forms.TrackBar()
        Me.lblTransMore = New System.Windows.Forms.Label()
        Me.lblTransLess = New System.Windows.Forms.Label()
        Me.PanelColor = New System.Windows.Forms.Panel()
        Me.ColorBox0 = New System.Windows.Forms.PictureBox()
        Me.ColorBox1 = New System.Windows.Forms.PictureBox()
        Me.ColorBox2 = New System.Windows.Forms.PictureBox()
        Me.ColorBox15 = New System.Windows.Forms.PictureBox()
        Me.ColorBox3 = New System.Windows.Forms.PictureBox()
        Me.ColorBox14 = New System.Windows.Forms.PictureBox()
        Me.ColorBox4 = New System.Windows.Forms.PictureBox()
        Me.ColorBox13 = New System.Windows.Forms.PictureBox()
        Me.ColorBox5 = New System.Windows.Forms.PictureBox()
        Me.ColorBox12 = New System.Windows.Forms.PictureBox()
        Me.ColorBox6 = New System.Windows.Forms.PictureBox()
        Me.ColorBox11 = New System.Windows.Forms.PictureBox()
        Me.ColorBox7 = New System.Windows.Forms.PictureBox()
        Me.ColorBox10 = New System.Windows.Forms.PictureBox()
        Me.ColorBox8 = New System.Windows.Forms.PictureBox()
        Me.ColorBox9 = New System.Windows.Forms.PictureBox()
        Me.AutoColor = New System.Windows.Forms.CheckBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CX15 = New System.Windows.Forms.Button()
        Me.CX14 = New System.Windows.Forms.Button()
        Me.CX13 = New System.Windows.Forms.Button()
        Me.CX12 = New System.Windows.Forms.Button()
        Me.CX11 = New System.Windows.Forms.Button()
        Me.CX9 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CX10 = New System.Windows.Forms.Button()
        Me.cursorbutton15 = New System.Windows.Forms.Button()
        Me.cursorbutton14 = New System.Windows.Forms.Button()
        Me.CX7 = New System.Windows.Forms.Button()
        Me.CX8 = New System.Windows.Forms.Button()
        Me.cursorbutton13 = New System.Windows.Forms.Button()
        Me.cursorbutton12 = New System.Windows.Forms.Button()
        Me.cursorbutton11 = New System.Windows.Forms.Button()
        Me.cursorbutton10 = New System.Windows.Forms.Button()
        Me.cursorbutton9 = New System.Windows.Forms.Button()
        Me.cursorbutton8 = New System.Windows.Forms.Button()
        Me.CX6 = New System.Windows.Forms.Button()
        Me.cursorbutton7 = New System.Windows.Forms.Button()
        Me.cursorbutton6 = New System.Windows.Forms.Button()
        Me.CX5 = New System.Windows.Forms.Button()
        Me.cursorbutton5 = New System.Windows.Forms.Button()
        Me.CX4 = New System.Windows.Forms.Button()
        Me.cursorbutton4 = New System.Windows.Forms.Button()
        Me.CX3 = New System.Windows.Forms.Button()
        Me.cursorbutton3 = New System.Windows.Forms.Button()
        Me.CX2 = New System.Windows.Forms.Button()
        Me.cursorbutton2 = New System.Windows.Forms.Button()
        Me.CX1 = New System.Windows.Forms.Button()
        Me.cursorbox15 = New System.Windows.Forms.TextBox()
        Me.cursorbox14 = New System.Windows.Forms.TextBox()
        Me.cursorbox13 = New System.Windows.Forms.TextBox()
        Me.cursorbox12 = New System.Windows.Forms.TextBox()
        Me.cursorbox11 = New System.Windows.Forms.TextBox()
        Me.cursorbox10 = New System.Windows.Forms.TextBox()
        Me.cursorbox9 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cursorbox8 = New System.Windows.Forms.TextBox()
        Me.cursorbox7 = New System.Windows.Forms.TextBox()
        Me.cursorbox6 = New System.Windows.Forms.TextBox()
        Me.cursorbox5 = New System.Windows.Forms.TextBox()
        Me.cursorbox4 = New System.Windows.Forms.TextBox()
        Me.cursorbox3 = New System.Windows.Forms.TextBox()
        Me.cursorbox2 = New System.Windows.Forms.TextBox()
        Me.cursorbox1 = New System.Windows.Forms.TextBox()
        Me.cursorbutton1 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SoundPanel = New System.Windows.Forms.Panel()
        Me.SX18 = New System.Windows.Forms.Button()
        Me.soundButton18 = New System.Windows.Forms.Button()
        Me.soundbox18 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.SX17 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SX16 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SX15 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.SX14 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.SX13 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.SX12 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.SX11 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.SX10 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.SX9 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.SX8 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.SX7 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.SX6 = New System.Windows.Forms.Button()
        Me.soundbox1 = New System.Windows.Forms.TextBox()
        Me.SX5 = New System.Windows.Forms.Button()
        Me.soundbox2 = New System.Windows.Forms.TextBox()
        Me.SX4 = New System.Windows.Forms.Button()
        Me.soundbox3 = New System.Windows.Forms.TextBox()
        Me.SX3 = New System.Windows.Forms.Button()
        Me.soundbox4 = New System.Windows.Forms.TextBox()
        Me.SX2 = New System.Windows.Forms.Button()
        Me.soundbox5 = New System.Windows.Forms.TextBox()
        Me.SX1 = New System.Windows.Forms.Button()
        Me.soundbox6 = New System.Windows.Forms.TextBox()
        Me.soundButton17 = New System.Windows.Forms.Button()
        Me.soundbox7 = New System.Windows.Forms.TextBox()
        Me.soundButton16 = New System.Windows.Forms.Button()
        Me.soundbox8 = New System.Windows.Forms.TextBox()
        Me.soundButton15 = New System.Windows.Forms.Button()
        Me.soundbox9 = New System.Windows.Forms.TextBox()
        Me.soundButton14 = New System.Windows.Forms.Button()
        Me.soundbox10 = New System.Windows.Forms.TextBox()
        Me.soundButton13 = New System.Windows.Forms.Button()
        Me.soundbox11 = New System.Windows.Forms.TextBox()
        Me.soundButton12 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.soundButton11 = New System.Windows.Forms.Button()
        Me.soundbox12 = New System.Windows.Forms.TextBox()
        Me.soundButton10 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.soundButton9 = New System.Windows.Forms.Button()
        Me.soundbox13 = New System.Windows.Forms.TextBox()
        Me.soundButton8 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.soundButton7 = New System.Windows.Forms.Button()
        Me.soundbox14 = New System.Windows.Forms.TextBox()
        Me.soundButton6 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.soundButton5 = New System.Windows.Forms.Button()
        Me.soundbox15 = New System.Windows.Forms.TextBox()
        Me.soundbox17 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.soundButton4 = New System.Windows.Forms.Button()
        Me.soundbox16 = New System.Windows.Forms.TextBox()
        Me.soundButton3 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.soundButton2 = New System.Windows.Forms.Button()
        Me.soundButton1 = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.groupBrand = New System.Windows.Forms.GroupBox()
        Me.XBrandSeven = New System.Windows.Forms.Button()
        Me.txtBrand = New System.Windows.Forms.TextBox()
        Me.btnBrandSeven = New System.Windows.Forms.Button()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.GroupLogon = New System.Windows.Forms.GroupBox()
        Me.groupLogonNotAvailable = New System.Windows.Forms.GroupBox()
        Me.btnActiveLogon = New System.Windows.Forms.Button()
        Me.LblLinkActiveLogon = New System.Windows.Forms.LinkLabel()
        Me.lblInfoXPVista = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.LogonsLink = New System.Windows.Forms.LinkLabel()
        Me.LblKnow = New System.Windows.Forms.Label()
        Me.LblLogonNotice = New System.Windows.Forms.Label()
        Me.GroupLogonSeven = New System.Windows.Forms.GroupBox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtLogonSeven = New System.Windows.Forms.TextBox()
        Me.XLogonSeven = New System.Windows.Forms.Button()
        Me.btnLogonSeven = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupLogonXP = New System.Windows.Forms.GroupBox()
        Me.XbtnLogonXP = New System.Windows.Forms.Button()
        Me.txtLogonXP = New System.Windows.Forms.TextBox()
        Me.btnLogonXP = New System.Windows.Forms.Button()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.XbtnCMF5 = New System.Windows.Forms.Button()
        Me.XbtnCMF4 = New System.Windows.Forms.Button()
        Me.XbtnCMF3 = New System.Windows.Forms.Button()
        Me.XbtnCMF2 = New System.Windows.Forms.Button()
        Me.XbtnCMF1 = New System.Windows.Forms.Button()
        Me.btnCMF5 = New System.Windows.Forms.Button()
        Me.btnCMF4 = New System.Windows.Forms.Button()
        Me.btnCMF3 = New System.Windows.Forms.Button()
        Me.btnCMF2 = New System.Windows.Forms.Button()
        Me.btnCMF1 = New System.Windows.Forms.Button()
        Me.txtCMF5 = New System.Windows.Forms.TextBox()
        Me.txtCMF4 = New System.Windows.Forms.TextBox()
        Me.txtCMF3 = New System.Windows.Forms.TextBox()
        Me.txtCMF2 = New System.Windows.Forms.TextBox()
        Me.txtCMF1 = New System.Windows.Forms.TextBox()
        Me.CMLink = New System.Windows.Forms.LinkLabel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.XbtnScreenSaver = New System.Windows.Forms.Button()
        Me.btnScreenSaver = New System.Windows.Forms.Button()
        Me.txtScreenSaver = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.issiPasswordField = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.issiWelcomeHelp = New System.Windows.Forms.Button()
        Me.issiFinishHelp = New System.Windows.Forms.Button()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.btnIssiBannerX = New System.Windows.Forms.Button()
        Me.btnIssiBanner = New System.Windows.Forms.Button()
        Me.issiBannerBox = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.btnSplashX = New System.Windows.Forms.Button()
        Me.btnIssiMusicX = New System.Windows.Forms.Button()
        Me.btnIssiFinishX = New System.Windows.Forms.Button()
        Me.btnIssiWelcomeX = New System.Windows.Forms.Button()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.issiSpashBox = New System.Windows.Forms.TextBox()
        Me.btnIssiPathX = New System.Windows.Forms.Button()
        Me.btnSplash = New System.Windows.Forms.Button()
        Me.btnIssiMusic = New System.Windows.Forms.Button()
        Me.btnIssiFinish = New System.Windows.Forms.Button()
        Me.btnIssiWelcome = New System.Windows.Forms.Button()
        Me.btnIssiPath = New System.Windows.Forms.Button()
        Me.issiPathBox = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.issiUrlBox = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.issiMusicBox = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.issiFinishBox = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.issiWelcomeBox = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.chkInstallerOptions = New System.Windows.Forms.CheckBox()
        Me.innoSetupBox = New System.Windows.Forms.TextBox()
        Me.InstallPreview = New System.Windows.Forms.Button()
        Me.innoSaveButton = New System.Windows.Forms.Button()
        Me.innoLicenceBox = New System.Windows.Forms.TextBox()
        Me.innoImageBox = New System.Windows.Forms.TextBox()
        Me.innoImage2Box = New System.Windows.Forms.TextBox()
        Me.outputX6 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.outputX7 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.outputX3 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.outputX5 = New System.Windows.Forms.Button()
        Me.innoLicenceButton = New System.Windows.Forms.Button()
        Me.innoIcoButton = New System.Windows.Forms.Button()
        Me.innoImageButton = New System.Windows.Forms.Button()
        Me.innoIcoBox = New System.Windows.Forms.TextBox()
        Me.innoImage2Button = New System.Windows.Forms.Button()
        Me.outputX4 = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.outputX1 = New System.Windows.Forms.Button()
        Me.outputX2 = New System.Windows.Forms.Button()
        Me.innoRadio = New System.Windows.Forms.RadioButton()
        Me.saveButtonFolder = New System.Windows.Forms.Button()
        Me.saveboxfolder = New System.Windows.Forms.TextBox()
        Me.savebuttonZIP = New System.Windows.Forms.Button()
        Me.saveboxzip = New System.Windows.Forms.TextBox()
        Me.folderRadio = New System.Windows.Forms.RadioButton()
        Me.zipRadio = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.createFile = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.innobox = New System.Windows.Forms.TextBox()
        Me.themebox1 = New System.Windows.Forms.TextBox()
        Me.themebuttonreload = New System.Windows.Forms.Button()
        Me.cursor1 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor2 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor3 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor4 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor5 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor6 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor7 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor8 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor9 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor10 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor11 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor12 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor13 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor14 = New System.Windows.Forms.OpenFileDialog()
        Me.cursor15 = New System.Windows.Forms.OpenFileDialog()
        Me.sound3 = New System.Windows.Forms.OpenFileDialog()
        Me.sound4 = New System.Windows.Forms.OpenFileDialog()
        Me.sound5 = New System.Windows.Forms.OpenFileDialog()
        Me.sound10 = New System.Windows.Forms.OpenFileDialog()
        Me.sound8 = New System.Windows.Forms.OpenFileDialog()
        Me.sound17 = New System.Windows.Forms.OpenFileDialog()
        Me.sound15 = New System.Windows.Forms.OpenFileDialog()
        Me.sound14 = New System.Windows.Forms.OpenFileDialog()
        Me.sound6 = New System.Windows.Forms.OpenFileDialog()
        Me.sound7 = New System.Windows.Forms.OpenFileDialog()
        Me.sound11 = New System.Windows.Forms.OpenFileDialog()
        Me.sound12 = New System.Windows.Forms.OpenFileDialog()
        Me.sound13 = New System.Windows.Forms.OpenFileDialog()
        Me.sound16 = New System.Windows.Forms.OpenFileDialog()
        Me.sound9 = New System.Windows.Forms.OpenFileDialog()
        Me.sound2 = New System.Windows.Forms.OpenFileDialog()
        Me.sound1 = New System.Windows.Forms.OpenFileDialog()
        Me.wallpaper1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileZIP = New System.Windows.Forms.SaveFileDialog()
        Me.saveFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.innoLicence = New System.Windows.Forms.OpenFileDialog()
        Me.innoImage = New System.Windows.Forms.OpenFileDialog()
        Me.innoImage2 = New System.Windows.Forms.OpenFileDialog()
        Me.innoIco = New System.Windows.Forms.OpenFileDialog()
        Me.innoSetupFile = New System.Windows.Forms.FolderBrowserDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.extraWallpaperFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.logonSeven = New System.Windows.Forms.OpenFileDialog()
        Me.logonXP = New System.Windows.Forms.FolderBrowserDialog()
        Me.screensaver = New System.Windows.Forms.OpenFileDialog()
        Me.CMF1 = New System.Windows.Forms.OpenFileDialog()
        Me.CMF2 = New System.Windows.Forms.OpenFileDialog()
        Me.CMF3 = New System.Windows.Forms.OpenFileDialog()
        Me.CMF4 = New System.Windows.Forms.OpenFileDialog()
        Me.CMF5 = New System.Windows.Forms.OpenFileDialog()
        Me.issiPath = New System.Windows.Forms.FolderBrowserDialog()
        Me.issiWelcome = New System.Windows.Forms.OpenFileDialog()
        Me.issiFinish = New System.Windows.Forms.OpenFileDialog()
        Me.issiMusic = New System.Windows.Forms.OpenFileDialog()
        Me.issiSplash = New System.Windows.Forms.OpenFileDialog()
        Me.issiBanner = New System.Windows.Forms.OpenFileDialog()
        Me.Brand = New System.Windows.Forms.OpenFileDialog()
        Me.sound18 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.issiPanelInfo.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.pictureEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureElements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.PictureNetwork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picturePc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupTransparency.SuspendLayout()
        CType(Me.TransBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelColor.SuspendLayout()
        CType(Me.ColorBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SoundPanel.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.groupBrand.SuspendLayout()
        Me.GroupLogon.SuspendLayout()
        Me.groupLogonNotAvailable.SuspendLayout()
        Me.GroupLogonSeven.SuspendLayout()
        Me.GroupLogonXP.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(466, 697)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnRegister)
        Me.TabPage4.Controls.Add(Me.issiPanelInfo)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.LinkLabel1)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(458, 671)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Inicio"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnRegister
        '
        Me.btnRegister.Location = New System.Drawing.Point(279, 469)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(169, 25)
        Me.btnRegister.TabIndex = 12
        Me.btnRegister.Text = "Registrar Dot Theme Creator"
        Me.btnRegister.UseVisualStyleBackColor = True
        Me.btnRegister.Visible = False
        '
        'issiPanelInfo
        '
        Me.issiPanelInfo.BackColor = System.Drawing.Color.Maroon
        Me.issiPanelInfo.Controls.Add(Me.issiLblPathError)
        Me.issiPanelInfo.Controls.Add(Me.urlIssiDisable)
        Me.issiPanelInfo.Controls.Add(Me.urlIssiInfo)
        Me.issiPanelInfo.Controls.Add(Me.Label81)
        Me.issiPanelInfo.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.issiPanelInfo.Location = New System.Drawing.Point(6, 498)
        Me.issiPanelInfo.Name = "issiPanelInfo"
        Me.issiPanelInfo.Size = New System.Drawing.Size(445, 153)
        Me.issiPanelInfo.TabIndex = 11
        Me.issiPanelInfo.Visible = False
        '
        'issiLblPathError
        '
        Me.issiLblPathError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.issiLblPathError.ForeColor = System.Drawing.Color.Lime
        Me.issiLblPathError.Location = New System.Drawing.Point(3, 103)
        Me.issiLblPathError.Name = "issiLblPathError"
        Me.issiLblPathError.Size = New System.Drawing.Size(419, 40)
        Me.issiLblPathError.TabIndex = 3
        Me.issiLblPathError.Text = "No se ha podido encontrar la ruta por defecto de issi (C:\ISSI), introdúzcala en l" & _
            "a zona de salida manualmente."
        Me.issiLblPathError.Visible = False
        '
        'urlIssiDisable
        '
        Me.urlIssiDisable.AutoSize = True
        Me.urlIssiDisable.LinkColor = System.Drawing.Color.Lime
        Me.urlIssiDisable.Location = New System.Drawing.Point(213, 75)
        Me.urlIssiDisable.Name = "urlIssiDisable"
        Me.urlIssiDisable.Size = New System.Drawing.Size(33, 13)
        Me.urlIssiDisable.TabIndex = 2
        Me.urlIssiDisable.TabStop = True
        Me.urlIssiDisable.Text = "Aquí."
        '
        'urlIssiInfo
        '
        Me.urlIssiInfo.AutoSize = True
        Me.urlIssiInfo.LinkColor = System.Drawing.Color.Lime
        Me.urlIssiInfo.Location = New System.Drawing.Point(270, 49)
        Me.urlIssiInfo.Name = "urlIssiInfo"
        Me.urlIssiInfo.Size = New System.Drawing.Size(33, 13)
        Me.urlIssiInfo.TabIndex = 1
        Me.urlIssiInfo.TabStop = True
        Me.urlIssiInfo.Text = "Aquí."
        '
        'Label81
        '
        Me.Label81.ForeColor = System.Drawing.Color.Snow
        Me.Label81.Location = New System.Drawing.Point(3, 9)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(429, 112)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = resources.GetString("Label81.Text")
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Navy
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.LinkLabel2)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Controls.Add(Me.lblInno)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 500)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(446, 154)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Navy
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(20, 119)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(316, 13)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "Si lo vas a usar en sistemas normales, baja la versión NO unicode"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Navy
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Lime
        Me.LinkLabel2.Location = New System.Drawing.Point(86, 88)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(97, 13)
        Me.LinkLabel2.TabIndex = 9
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "www.jrsoftware.org"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Navy
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(20, 88)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(62, 13)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "Obtenlo en:"
        '
        'lblInno
        '
        Me.lblInno.BackColor = System.Drawing.Color.Navy
        Me.lblInno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInno.ForeColor = System.Drawing.Color.Red
        Me.lblInno.Location = New System.Drawing.Point(20, 20)
        Me.lblInno.Name = "lblInno"
        Me.lblInno.Size = New System.Drawing.Size(382, 99)
        Me.lblInno.TabIndex = 7
        Me.lblInno.Text = "Inno setup no está instalado o la instalación está defectuosa, reinstale la aplica" & _
            "ción para poder crear instaladores automáticos."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 458)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(123, 13)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.theme-maker.example/"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(6, 433)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(324, 13)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "Ante cualquier duda, problema o sugerencia, dirigirse a:"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(6, 375)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(443, 71)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = resources.GetString("Label48.Text")
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(6, 347)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(99, 15)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "IMPORTANTE:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 147)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(357, 16)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Los elementos necesarios para crear un tema son:"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(3, 173)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(446, 161)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = resources.GetString("Label45.Text")
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(446, 93)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(458, 671)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Tareas iniciales"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioWall5)
        Me.GroupBox6.Controls.Add(Me.RadioWall4)
        Me.GroupBox6.Controls.Add(Me.RadioWall3)
        Me.GroupBox6.Controls.Add(Me.RadioWall2)
        Me.GroupBox6.Controls.Add(Me.RadioWall1)
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.PictureBox4)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Controls.Add(Me.Label90)
        Me.GroupBox6.Controls.Add(Me.WX1)
        Me.GroupBox6.Controls.Add(Me.wallbox1)
        Me.GroupBox6.Controls.Add(Me.wall1)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 528)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(441, 140)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Wallpaper"
        '
        'RadioWall5
        '
        Me.RadioWall5.AutoSize = True
        Me.RadioWall5.Enabled = False
        Me.RadioWall5.Location = New System.Drawing.Point(352, 96)
        Me.RadioWall5.Name = "RadioWall5"
        Me.RadioWall5.Size = New System.Drawing.Size(14, 13)
        Me.RadioWall5.TabIndex = 28
        Me.RadioWall5.UseVisualStyleBackColor = True
        '
        'RadioWall4
        '
        Me.RadioWall4.AutoSize = True
        Me.RadioWall4.Enabled = False
        Me.RadioWall4.Location = New System.Drawing.Point(268, 96)
        Me.RadioWall4.Name = "RadioWall4"
        Me.RadioWall4.Size = New System.Drawing.Size(14, 13)
        Me.RadioWall4.TabIndex = 27
        Me.RadioWall4.UseVisualStyleBackColor = True
        '
        'RadioWall3
        '
        Me.RadioWall3.AutoSize = True
        Me.RadioWall3.Location = New System.Drawing.Point(182, 96)
        Me.RadioWall3.Name = "RadioWall3"
        Me.RadioWall3.Size = New System.Drawing.Size(14, 13)
        Me.RadioWall3.TabIndex = 26
        Me.RadioWall3.UseVisualStyleBackColor = True
        '
        'RadioWall2
        '
        Me.RadioWall2.AutoSize = True
        Me.RadioWall2.Location = New System.Drawing.Point(91, 96)
        Me.RadioWall2.Name = "RadioWall2"
        Me.RadioWall2.Size = New System.Drawing.Size(14, 13)
        Me.RadioWall2.TabIndex = 25
        Me.RadioWall2.UseVisualStyleBackColor = True
        '
        'RadioWall1
        '
        Me.RadioWall1.AutoSize = True
        Me.RadioWall1.Checked = True
        Me.RadioWall1.Location = New System.Drawing.Point(9, 96)
        Me.RadioWall1.Name = "RadioWall1"
        Me.RadioWall1.Size = New System.Drawing.Size(14, 13)
        Me.RadioWall1.TabIndex = 24
        Me.RadioWall1.TabStop = True
        Me.RadioWall1.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Recursos.fill
        Me.PictureBox5.Location = New System.Drawing.Point(368, 86)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(67, 40)
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Recursos.adjust
        Me.PictureBox4.Location = New System.Drawing.Point(284, 86)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox4.TabIndex = 22
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Recursos.Center
        Me.PictureBox3.Location = New System.Drawing.Point(198, 86)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(51, 40)
        Me.PictureBox3.TabIndex = 21
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Recursos.Tile
        Me.PictureBox2.Location = New System.Drawing.Point(107, 86)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(54, 40)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Recursos.expand
        Me.PictureBox1.Location = New System.Drawing.Point(25, 86)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(2, 70)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(113, 13)
        Me.Label90.TabIndex = 17
        Me.Label90.Text = "Posición de la imagen:"
        '
        'WX1
        '
        Me.WX1.Location = New System.Drawing.Point(404, 40)
        Me.WX1.Name = "WX1"
        Me.WX1.Size = New System.Drawing.Size(17, 21)
        Me.WX1.TabIndex = 16
        Me.WX1.Text = "X"
        Me.WX1.UseVisualStyleBackColor = True
        '
        'wallbox1
        '
        Me.wallbox1.Location = New System.Drawing.Point(10, 41)
        Me.wallbox1.Name = "wallbox1"
        Me.wallbox1.ReadOnly = True
        Me.wallbox1.Size = New System.Drawing.Size(356, 20)
        Me.wallbox1.TabIndex = 0
        '
        'wall1
        '
        Me.wall1.Location = New System.Drawing.Point(372, 40)
        Me.wall1.Name = "wall1"
        Me.wall1.Size = New System.Drawing.Size(30, 21)
        Me.wall1.TabIndex = 15
        Me.wall1.Text = "..."
        Me.wall1.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(272, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Seleccione el papel tapiz base que desea que aparezca"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox14)
        Me.GroupBox3.Controls.Add(Me.GroupBox13)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 328)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(443, 194)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Iconos"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.pictureEmpty)
        Me.GroupBox14.Controls.Add(Me.pictureElements)
        Me.GroupBox14.Controls.Add(Me.TX5)
        Me.GroupBox14.Controls.Add(Me.TX4)
        Me.GroupBox14.Controls.Add(Me.icoBox5)
        Me.GroupBox14.Controls.Add(Me.icoBox4)
        Me.GroupBox14.Controls.Add(Me.Label8)
        Me.GroupBox14.Controls.Add(Me.Label7)
        Me.GroupBox14.Controls.Add(Me.icobutton5)
        Me.GroupBox14.Controls.Add(Me.icobutton4)
        Me.GroupBox14.Location = New System.Drawing.Point(266, 65)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(162, 120)
        Me.GroupBox14.TabIndex = 24
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Papelera Reciclaje"
        '
        'pictureEmpty
        '
        Me.pictureEmpty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureEmpty.Image = CType(resources.GetObject("pictureEmpty.Image"), System.Drawing.Image)
        Me.pictureEmpty.Location = New System.Drawing.Point(89, 30)
        Me.pictureEmpty.Name = "pictureEmpty"
        Me.pictureEmpty.Size = New System.Drawing.Size(55, 55)
        Me.pictureEmpty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureEmpty.TabIndex = 22
        Me.pictureEmpty.TabStop = False
        '
        'pictureElements
        '
        Me.pictureElements.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureElements.Image = CType(resources.GetObject("pictureElements.Image"), System.Drawing.Image)
        Me.pictureElements.Location = New System.Drawing.Point(9, 29)
        Me.pictureElements.Name = "pictureElements"
        Me.pictureElements.Size = New System.Drawing.Size(55, 55)
        Me.pictureElements.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureElements.TabIndex = 21
        Me.pictureElements.TabStop = False
        '
        'TX5
        '
        Me.TX5.Location = New System.Drawing.Point(121, 91)
        Me.TX5.Name = "TX5"
        Me.TX5.Size = New System.Drawing.Size(17, 21)
        Me.TX5.TabIndex = 15
        Me.TX5.Text = "X"
        Me.TX5.UseVisualStyleBackColor = True
        '
        'TX4
        '
        Me.TX4.Location = New System.Drawing.Point(41, 91)
        Me.TX4.Name = "TX4"
        Me.TX4.Size = New System.Drawing.Size(17, 21)
        Me.TX4.TabIndex = 12
        Me.TX4.Text = "X"
        Me.TX4.UseVisualStyleBackColor = True
        '
        'icoBox5
        '
        Me.icoBox5.Location = New System.Drawing.Point(118, 49)
        Me.icoBox5.Name = "icoBox5"
        Me.icoBox5.ReadOnly = True
        Me.icoBox5.Size = New System.Drawing.Size(10, 20)
        Me.icoBox5.TabIndex = 13
        Me.icoBox5.Visible = False
        '
        'icoBox4
        '
        Me.icoBox4.Location = New System.Drawing.Point(28, 49)
        Me.icoBox4.Name = "icoBox4"
        Me.icoBox4.ReadOnly = True
        Me.icoBox4.Size = New System.Drawing.Size(10, 20)
        Me.icoBox4.TabIndex = 10
        Me.icoBox4.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Con elementos"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(97, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Vacío"
        '
        'icobutton5
        '
        Me.icobutton5.Location = New System.Drawing.Point(89, 90)
        Me.icobutton5.Name = "icobutton5"
        Me.icobutton5.Size = New System.Drawing.Size(30, 21)
        Me.icobutton5.TabIndex = 14
        Me.icobutton5.Text = "..."
        Me.icobutton5.UseVisualStyleBackColor = True
        '
        'icobutton4
        '
        Me.icobutton4.Location = New System.Drawing.Point(9, 90)
        Me.icobutton4.Name = "icobutton4"
        Me.icobutton4.Size = New System.Drawing.Size(30, 21)
        Me.icobutton4.TabIndex = 11
        Me.icobutton4.Text = "..."
        Me.icobutton4.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label3)
        Me.GroupBox13.Controls.Add(Me.PictureNetwork)
        Me.GroupBox13.Controls.Add(Me.pictureDocuments)
        Me.GroupBox13.Controls.Add(Me.picturePc)
        Me.GroupBox13.Controls.Add(Me.TX2)
        Me.GroupBox13.Controls.Add(Me.TX3)
        Me.GroupBox13.Controls.Add(Me.TX1)
        Me.GroupBox13.Controls.Add(Me.icoBox3)
        Me.GroupBox13.Controls.Add(Me.icoBox2)
        Me.GroupBox13.Controls.Add(Me.icoBox1)
        Me.GroupBox13.Controls.Add(Me.Label5)
        Me.GroupBox13.Controls.Add(Me.Label4)
        Me.GroupBox13.Controls.Add(Me.icobutton3)
        Me.GroupBox13.Controls.Add(Me.icobutton2)
        Me.GroupBox13.Controls.Add(Me.icobutton1)
        Me.GroupBox13.Location = New System.Drawing.Point(7, 65)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(248, 120)
        Me.GroupBox13.TabIndex = 23
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "General"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Mi PC"
        '
        'PictureNetwork
        '
        Me.PictureNetwork.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureNetwork.Image = CType(resources.GetObject("PictureNetwork.Image"), System.Drawing.Image)
        Me.PictureNetwork.Location = New System.Drawing.Point(172, 28)
        Me.PictureNetwork.Name = "PictureNetwork"
        Me.PictureNetwork.Size = New System.Drawing.Size(55, 55)
        Me.PictureNetwork.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureNetwork.TabIndex = 20
        Me.PictureNetwork.TabStop = False
        '
        'pictureDocuments
        '
        Me.pictureDocuments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureDocuments.Image = CType(resources.GetObject("pictureDocuments.Image"), System.Drawing.Image)
        Me.pictureDocuments.Location = New System.Drawing.Point(92, 28)
        Me.pictureDocuments.Name = "pictureDocuments"
        Me.pictureDocuments.Size = New System.Drawing.Size(55, 55)
        Me.pictureDocuments.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureDocuments.TabIndex = 19
        Me.pictureDocuments.TabStop = False
        '
        'picturePc
        '
        Me.picturePc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picturePc.Image = CType(resources.GetObject("picturePc.Image"), System.Drawing.Image)
        Me.picturePc.Location = New System.Drawing.Point(13, 28)
        Me.picturePc.Name = "picturePc"
        Me.picturePc.Size = New System.Drawing.Size(55, 55)
        Me.picturePc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picturePc.TabIndex = 18
        Me.picturePc.TabStop = False
        '
        'TX2
        '
        Me.TX2.Location = New System.Drawing.Point(125, 90)
        Me.TX2.Name = "TX2"
        Me.TX2.Size = New System.Drawing.Size(17, 21)
        Me.TX2.TabIndex = 6
        Me.TX2.Text = "X"
        Me.TX2.UseVisualStyleBackColor = True
        '
        'TX3
        '
        Me.TX3.Location = New System.Drawing.Point(205, 90)
        Me.TX3.Name = "TX3"
        Me.TX3.Size = New System.Drawing.Size(17, 21)
        Me.TX3.TabIndex = 9
        Me.TX3.Text = "X"
        Me.TX3.UseVisualStyleBackColor = True
        '
        'TX1
        '
        Me.TX1.Location = New System.Drawing.Point(46, 90)
        Me.TX1.Name = "TX1"
        Me.TX1.Size = New System.Drawing.Size(17, 21)
        Me.TX1.TabIndex = 3
        Me.TX1.Text = "X"
        Me.TX1.UseVisualStyleBackColor = True
        '
        'icoBox3
        '
        Me.icoBox3.Location = New System.Drawing.Point(194, 48)
        Me.icoBox3.Name = "icoBox3"
        Me.icoBox3.ReadOnly = True
        Me.icoBox3.Size = New System.Drawing.Size(10, 20)
        Me.icoBox3.TabIndex = 7
        Me.icoBox3.Visible = False
        '
        'icoBox2
        '
        Me.icoBox2.Location = New System.Drawing.Point(120, 48)
        Me.icoBox2.Name = "icoBox2"
        Me.icoBox2.ReadOnly = True
        Me.icoBox2.Size = New System.Drawing.Size(10, 20)
        Me.icoBox2.TabIndex = 4
        Me.icoBox2.Visible = False
        '
        'icoBox1
        '
        Me.icoBox1.Location = New System.Drawing.Point(27, 14)
        Me.icoBox1.Name = "icoBox1"
        InitializeAdditionalAndCursors()
        InitializeSoundsAndOthers()
        InitializeOutputAndScript()
    End Sub
End Class
