Partial Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    Friend WithEvents tblmain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents piclogo As System.Windows.Forms.PictureBox
    Friend WithEvents panelnav3 As System.Windows.Forms.Panel
    Friend WithEvents lbldisplay As System.Windows.Forms.Label
    Friend WithEvents panelnav1 As System.Windows.Forms.Panel
    Friend WithEvents buthelp As System.Windows.Forms.Button
    Friend WithEvents butcommands As System.Windows.Forms.Button
    Friend WithEvents butrefresh As System.Windows.Forms.Button
    Friend WithEvents butlogout As System.Windows.Forms.Button
    Friend WithEvents butping As System.Windows.Forms.Button
    Friend WithEvents butsaveconf As System.Windows.Forms.Button
    Friend WithEvents butmanagement As System.Windows.Forms.Button
    Friend WithEvents butfeedback As System.Windows.Forms.Button
    Friend WithEvents butsecurity As System.Windows.Forms.Button
    Friend WithEvents butwireless As System.Windows.Forms.Button
    Friend WithEvents butcontroller As System.Windows.Forms.Button
    Friend WithEvents butwlans As System.Windows.Forms.Button
    Friend WithEvents butmonitor As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents panelnav2 As System.Windows.Forms.Panel
    Friend WithEvents treDevices As System.Windows.Forms.TreeView
    Friend WithEvents panelnav5 As System.Windows.Forms.Panel
    Friend WithEvents tblwlans As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgwlans As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents butgo As System.Windows.Forms.Button
    Friend WithEvents cbowlans As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblcurfilter As System.Windows.Forms.Label
    Friend WithEvents panelwlannew As System.Windows.Forms.Panel
    Friend WithEvents panelinterfaceedit As System.Windows.Forms.Panel
    Friend WithEvents lblinteditmacaddr As System.Windows.Forms.Label
    Friend WithEvents lblinteditiname As System.Windows.Forms.Label
    Friend WithEvents txtsecdhcpserver As System.Windows.Forms.TextBox
    Friend WithEvents txtprimarydhcpserver As System.Windows.Forms.TextBox
    Friend WithEvents cbointeditaclname As System.Windows.Forms.ComboBox
    Friend WithEvents lblinteditaclname As System.Windows.Forms.Label
    Friend WithEvents lblsecdhcpserver As System.Windows.Forms.Label
    Friend WithEvents lblprimarydhcpserver As System.Windows.Forms.Label
    Friend WithEvents txtinteditgateway As System.Windows.Forms.TextBox
    Friend WithEvents txtinteditnetmask As System.Windows.Forms.TextBox
    Friend WithEvents txtinteditipadd As System.Windows.Forms.TextBox
    Friend WithEvents txtinteditvlanid As System.Windows.Forms.TextBox
    Friend WithEvents lblinteditgateway As System.Windows.Forms.Label
    Friend WithEvents lblinteditnetmask As System.Windows.Forms.Label
    Friend WithEvents lblinteditipadd As System.Windows.Forms.Label
    Friend WithEvents lblinteditvlanid As System.Windows.Forms.Label
    Friend WithEvents txtinteditportnum As System.Windows.Forms.TextBox
    Friend WithEvents lblinteditportnum As System.Windows.Forms.Label
    Friend WithEvents txtquarantinevlanid As System.Windows.Forms.TextBox
    Friend WithEvents lblinteditquantinevlanid As System.Windows.Forms.Label
    Friend WithEvents chkquarantine As System.Windows.Forms.CheckBox
    Friend WithEvents lblquarantine As System.Windows.Forms.Label
    Friend WithEvents lblinteditmacadd As System.Windows.Forms.Label
    Friend WithEvents lblinteditintname As System.Windows.Forms.Label
    Friend WithEvents lblacllist As System.Windows.Forms.Label
    Friend WithEvents lbldhcpinfo As System.Windows.Forms.Label
    Friend WithEvents lblinteditintadd As System.Windows.Forms.Label
    Friend WithEvents lblinteditphyinfo As System.Windows.Forms.Label
    Friend WithEvents lblinteditconfiguration As System.Windows.Forms.Label
    Friend WithEvents lblinteditgeninfo As System.Windows.Forms.Label
    Friend WithEvents tabwlan As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblmain = New System.Windows.Forms.TableLayoutPanel()
        Me.piclogo = New System.Windows.Forms.PictureBox()
        Me.panelnav3 = New System.Windows.Forms.Panel()
        Me.panelnav1 = New System.Windows.Forms.Panel()
        Me.panelnav2 = New System.Windows.Forms.Panel()
        Me.panelnav5 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.buthelp = New System.Windows.Forms.Button()
        Me.butcommands = New System.Windows.Forms.Button()
        Me.butrefresh = New System.Windows.Forms.Button()
        Me.butlogout = New System.Windows.Forms.Button()
        Me.butping = New System.Windows.Forms.Button()
        Me.butsaveconf = New System.Windows.Forms.Button()
        Me.butmanagement = New System.Windows.Forms.Button()
        Me.butfeedback = New System.Windows.Forms.Button()
        Me.butsecurity = New System.Windows.Forms.Button()
        Me.butwireless = New System.Windows.Forms.Button()
        Me.butcontroller = New System.Windows.Forms.Button()
        Me.butwlans = New System.Windows.Forms.Button()
        Me.butmonitor = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbldisplay = New System.Windows.Forms.Label()
        Me.treDevices = New System.Windows.Forms.TreeView()
        Me.butcancelandexit = New System.Windows.Forms.Button()
        Me.butsaveandexit = New System.Windows.Forms.Button()
        Me.butreset = New System.Windows.Forms.Button()
        Me.butshowans = New System.Windows.Forms.Button()
        Me.butflashcard = New System.Windows.Forms.Button()
        Me.tblwlans = New System.Windows.Forms.TableLayoutPanel()
        Me.panelwlannew = New System.Windows.Forms.Panel()
        Me.panelqosprofiles = New System.Windows.Forms.Panel()
        Me.panelsecurity = New System.Windows.Forms.Panel()
        Me.panelcommands = New System.Windows.Forms.Panel()
        Me.panelcontroller = New System.Windows.Forms.Panel()
        Me.panelradius = New System.Windows.Forms.Panel()
        Me.panellocaleap = New System.Windows.Forms.Panel()
        Me.panellocalnetusers = New System.Windows.Forms.Panel()
        Me.panelwebauth = New System.Windows.Forms.Panel()
        Me.paneltacacs = New System.Windows.Forms.Panel()
        Me.panelsecuritymacfilter = New System.Windows.Forms.Panel()
        Me.panelmonitor = New System.Windows.Forms.Panel()
        Me.panelmanagment = New System.Windows.Forms.Panel()
        Me.panelcommsettime = New System.Windows.Forms.Panel()
        Me.panelmgmtserialport = New System.Windows.Forms.Panel()
        Me.panelsyslog = New System.Windows.Forms.Panel()
        Me.panelsnmpsyssummary = New System.Windows.Forms.Panel()
        Me.panelmediastream = New System.Windows.Forms.Panel()
        Me.panelpriorityorder = New System.Windows.Forms.Panel()
        Me.paneleapgeneral = New System.Windows.Forms.Panel()
        Me.panelappolicies = New System.Windows.Forms.Panel()
        Me.panelwireless = New System.Windows.Forms.Panel()
        Me.panelmonitormain = New System.Windows.Forms.Panel()
        Me.dgwlans = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.butgo = New System.Windows.Forms.Button()
        Me.cbowlans = New System.Windows.Forms.ComboBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblcurfilter = New System.Windows.Forms.Label()
        Me.tabwlan = New System.Windows.Forms.TabControl()
        Me.cbowlanid = New System.Windows.Forms.ComboBox()
        Me.lblwlanid = New System.Windows.Forms.Label()
        Me.txtwlanssid = New System.Windows.Forms.TextBox()
        Me.lblwlanssid = New System.Windows.Forms.Label()
        Me.txtwlanprofname = New System.Windows.Forms.TextBox()
        Me.lblwlanprfname = New System.Windows.Forms.Label()
        Me.cbowlantype = New System.Windows.Forms.ComboBox()
        Me.lblwlantype = New System.Windows.Forms.Label()
        Me.butwlansapply = New System.Windows.Forms.Button()
        Me.butwlansback = New System.Windows.Forms.Button()
        Me.lblwlannew = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.chkvlanfeature = New System.Windows.Forms.CheckBox()
        Me.chkbroadcastssid = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbointerfacegroup = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboradiopolicy = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.chkwlanstatus = New System.Windows.Forms.CheckBox()
        Me.lblssid = New System.Windows.Forms.Label()
        Me.lblwlantype1 = New System.Windows.Forms.Label()
        Me.lblwlanprofname = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tabwlansecurity = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txtpskformat = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cbopskformat = New System.Windows.Forms.ComboBox()
        Me.cbolayer2security = New System.Windows.Forms.ComboBox()
        Me.lblpskformat = New System.Windows.Forms.Label()
        Me.chkmacfiltering = New System.Windows.Forms.CheckBox()
        Me.cboauthkeymgmt = New System.Windows.Forms.ComboBox()
        Me.lblwpaparameters = New System.Windows.Forms.Label()
        Me.lblauthkeymgmt = New System.Windows.Forms.Label()
        Me.chkwpatkip = New System.Windows.Forms.CheckBox()
        Me.lblwpapolicy = New System.Windows.Forms.Label()
        Me.chkwpaaes = New System.Windows.Forms.CheckBox()
        Me.chkwpapolicy = New System.Windows.Forms.CheckBox()
        Me.chkwpa2policy = New System.Windows.Forms.CheckBox()
        Me.lblwpa2encryption = New System.Windows.Forms.Label()
        Me.lblwpa2policy = New System.Windows.Forms.Label()
        Me.chkwebpolicy = New System.Windows.Forms.CheckBox()
        Me.cbolayer3sec = New System.Windows.Forms.ComboBox()
        Me.lbllayer3sec = New System.Windows.Forms.Label()
        Me.rdolayer3authentication = New System.Windows.Forms.RadioButton()
        Me.chkoverrideglobalconfig = New System.Windows.Forms.CheckBox()
        Me.lbloverrideglobalconfig = New System.Windows.Forms.Label()
        Me.cbopreauthacl = New System.Windows.Forms.ComboBox()
        Me.lblpreauthacl = New System.Windows.Forms.Label()
        Me.rdosplashwebreq = New System.Windows.Forms.RadioButton()
        Me.rdoconditionalwebreq = New System.Windows.Forms.RadioButton()
        Me.rdolayer3passthrough = New System.Windows.Forms.RadioButton()
        Me.lbllocaleap2 = New System.Windows.Forms.Label()
        Me.chkradiusaccserver = New System.Windows.Forms.CheckBox()
        Me.chkradiusauthserver = New System.Windows.Forms.CheckBox()
        Me.cboldapserv3 = New System.Windows.Forms.ComboBox()
        Me.cboldapserv2 = New System.Windows.Forms.ComboBox()
        Me.cboldapserv1 = New System.Windows.Forms.ComboBox()
        Me.lblldapserver = New System.Windows.Forms.Label()
        Me.chklocaleap = New System.Windows.Forms.CheckBox()
        Me.lbllocaleap1 = New System.Windows.Forms.Label()
        Me.cboradiusaccserv3 = New System.Windows.Forms.ComboBox()
        Me.cboradiusauthserv3 = New System.Windows.Forms.ComboBox()
        Me.cboradiusaccserv2 = New System.Windows.Forms.ComboBox()
        Me.cboradiusauthserv2 = New System.Windows.Forms.ComboBox()
        Me.cboradiusaccserv1 = New System.Windows.Forms.ComboBox()
        Me.cboradiusauthserv1 = New System.Windows.Forms.ComboBox()
        Me.lblradiusservr3 = New System.Windows.Forms.Label()
        Me.lblradiusservr2 = New System.Windows.Forms.Label()
        Me.lblradiusservr1 = New System.Windows.Forms.Label()
        Me.lblaccountserver = New System.Windows.Forms.Label()
        Me.lblauthserver = New System.Windows.Forms.Label()
        Me.chkradiusserverinterface = New System.Windows.Forms.CheckBox()
        Me.lblradiusserverinterface = New System.Windows.Forms.Label()
        Me.lblradiusserver = New System.Windows.Forms.Label()
        Me.lblsecaaaserver = New System.Windows.Forms.Label()
        Me.cboeapprofname = New System.Windows.Forms.ComboBox()
        Me.lblwlaneapprofname = New System.Windows.Forms.Label()
        Me.chkapcac = New System.Windows.Forms.CheckBox()
        Me.chkclientcac = New System.Windows.Forms.CheckBox()
        Me.lblclientcac = New System.Windows.Forms.Label()
        Me.lblapcac = New System.Windows.Forms.Label()
        Me.cbowmmpolicy = New System.Windows.Forms.ComboBox()
        Me.lblwmmpolicy = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cboqos = New System.Windows.Forms.ComboBox()
        Me.lblqos = New System.Windows.Forms.Label()
        Me.panelwlansadvanced = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtwlanmaxallowedclients = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblwlanensessiontimeout = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtwlanensessiontimeout = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.chkwlanensessiontimeout = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.lblwlanensessiontimeoutsec = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.panelinterfaceedit = New System.Windows.Forms.Panel()
        Me.butcontrollerapply = New System.Windows.Forms.Button()
        Me.ButcontrollerBack = New System.Windows.Forms.Button()
        Me.dgcontrollerinterface = New System.Windows.Forms.DataGridView()
        Me.lblcontrollergeneral = New System.Windows.Forms.Label()
        Me.txtwebauthproxyredport = New System.Windows.Forms.TextBox()
        Me.lblinttempalarm1 = New System.Windows.Forms.Label()
        Me.lblcommercial = New System.Windows.Forms.Label()
        Me.txtarptimeout = New System.Windows.Forms.TextBox()
        Me.txtuseridletimeout = New System.Windows.Forms.TextBox()
        Me.txtrfgroupname = New System.Windows.Forms.TextBox()
        Me.txtdefmobdomname = New System.Windows.Forms.TextBox()
        Me.lblwebauthproxyredport = New System.Windows.Forms.Label()
        Me.lblwebauthproxyredmode = New System.Windows.Forms.Label()
        Me.lblinttempalarm = New System.Windows.Forms.Label()
        Me.lblopenv = New System.Windows.Forms.Label()
        Me.lblwebradiusauthentication = New System.Windows.Forms.Label()
        Me.lblarptimeout = New System.Windows.Forms.Label()
        Me.lbluserideltimeout = New System.Windows.Forms.Label()
        Me.lblrfgroupname = New System.Windows.Forms.Label()
        Me.lbldefmobilitydomname = New System.Windows.Forms.Label()
        Me.lblfastssidchange = New System.Windows.Forms.Label()
        Me.cbowebauthproxyredmode = New System.Windows.Forms.ComboBox()
        Me.cbowebradiusauth = New System.Windows.Forms.ComboBox()
        Me.cbofastssidchange = New System.Windows.Forms.ComboBox()
        Me.cboapfallback = New System.Windows.Forms.ComboBox()
        Me.lblapfallback = New System.Windows.Forms.Label()
        Me.lblapmulticastgroupadd = New System.Windows.Forms.Label()
        Me.txtapmulticastmode = New System.Windows.Forms.TextBox()
        Me.cboapmulticastmode = New System.Windows.Forms.ComboBox()
        Me.lblmulticastmode = New System.Windows.Forms.Label()
        Me.cbobroadcastforwarding = New System.Windows.Forms.ComboBox()
        Me.lblcontrollerbroadcast = New System.Windows.Forms.Label()
        Me.cboflowcontrolmode = New System.Windows.Forms.ComboBox()
        Me.lblflowcontrolmode = New System.Windows.Forms.Label()
        Me.txtcontrollernmae = New System.Windows.Forms.TextBox()
        Me.lblcontrollername = New System.Windows.Forms.Label()
        Me.lblinteditmacaddr = New System.Windows.Forms.Label()
        Me.lblinteditiname = New System.Windows.Forms.Label()
        Me.txtsecdhcpserver = New System.Windows.Forms.TextBox()
        Me.txtprimarydhcpserver = New System.Windows.Forms.TextBox()
        Me.cbointeditaclname = New System.Windows.Forms.ComboBox()
        Me.lblinteditaclname = New System.Windows.Forms.Label()
        Me.lblsecdhcpserver = New System.Windows.Forms.Label()
        Me.lblprimarydhcpserver = New System.Windows.Forms.Label()
        Me.txtinteditgateway = New System.Windows.Forms.TextBox()
        Me.txtinteditnetmask = New System.Windows.Forms.TextBox()
        Me.txtinteditipadd = New System.Windows.Forms.TextBox()
        Me.txtinteditvlanid = New System.Windows.Forms.TextBox()
        Me.lblinteditgateway = New System.Windows.Forms.Label()
        Me.lblinteditnetmask = New System.Windows.Forms.Label()
        Me.lblinteditipadd = New System.Windows.Forms.Label()
        Me.lblinteditvlanid = New System.Windows.Forms.Label()
        Me.txtinteditportnum = New System.Windows.Forms.TextBox()
        Me.lblinteditportnum = New System.Windows.Forms.Label()
        Me.txtquarantinevlanid = New System.Windows.Forms.TextBox()
        Me.lblinteditquantinevlanid = New System.Windows.Forms.Label()
        Me.chkquarantine = New System.Windows.Forms.CheckBox()
        Me.lblquarantine = New System.Windows.Forms.Label()
        Me.lblinteditmacadd = New System.Windows.Forms.Label()
        Me.lblinteditintname = New System.Windows.Forms.Label()
        Me.lblacllist = New System.Windows.Forms.Label()
        Me.lbldhcpinfo = New System.Windows.Forms.Label()
        Me.lblinteditintadd = New System.Windows.Forms.Label()
        Me.lblinteditphyinfo = New System.Windows.Forms.Label()
        Me.lblinteditconfiguration = New System.Windows.Forms.Label()
        Me.lblinteditgeninfo = New System.Windows.Forms.Label()
        Me.txtsecmaxdatabaseentries = New System.Windows.Forms.TextBox()
        Me.lblnoofentries = New System.Windows.Forms.Label()
        Me.lblseccurmax = New System.Windows.Forms.Label()
        Me.lblnumofentries = New System.Windows.Forms.Label()
        Me.lblsecmax = New System.Windows.Forms.Label()
        Me.lblsecgeneral = New System.Windows.Forms.Label()
        Me.butqosreset = New System.Windows.Forms.Button()
        Me.butqosapply = New System.Windows.Forms.Button()
        Me.butqosback = New System.Windows.Forms.Button()
        Me.cboqosprotocol = New System.Windows.Forms.ComboBox()
        Me.txtqosprofdescription = New System.Windows.Forms.TextBox()
        Me.lblqosprotocol = New System.Windows.Forms.Label()
        Me.lblqosdescp = New System.Windows.Forms.Label()
        Me.lblqosprofilename = New System.Windows.Forms.Label()
        Me.lblqosprofname = New System.Windows.Forms.Label()
        Me.lblqosprofileedit = New System.Windows.Forms.Label()
        Me.dgqosprofile = New System.Windows.Forms.DataGridView()
        Me.lblwirelessglobalassignment = New System.Windows.Forms.Label()
        Me.lblwirelessgn = New System.Windows.Forms.Label()
        Me.lblwirelessan = New System.Windows.Forms.Label()
        Me.txtwirelesstimers = New System.Windows.Forms.TextBox()
        Me.lblwirelessentries = New System.Windows.Forms.Label()
        Me.dgwirelssallaps = New System.Windows.Forms.DataGridView()
        Me.lblwirelessnumofaps = New System.Windows.Forms.Label()
        Me.lblwirelessclearfilter = New System.Windows.Forms.LinkLabel()
        Me.lblwirelesschangefilter = New System.Windows.Forms.LinkLabel()
        Me.lblwirelesscurfilter = New System.Windows.Forms.Label()
        Me.lblwirelessallaps = New System.Windows.Forms.Label()
        Me.cbocommandtransfermode = New System.Windows.Forms.ComboBox()
        Me.cbocommandfiletype = New System.Windows.Forms.ComboBox()
        Me.txtcommandfilename = New System.Windows.Forms.TextBox()
        Me.txtcommandfilepath = New System.Windows.Forms.TextBox()
        Me.txtcommandtimeout = New System.Windows.Forms.TextBox()
        Me.txtcommandmaxretries = New System.Windows.Forms.TextBox()
        Me.txtcommandipaddress = New System.Windows.Forms.TextBox()
        Me.lblcommfilename = New System.Windows.Forms.Label()
        Me.lblcommfilepath = New System.Windows.Forms.Label()
        Me.lblcommtimeout = New System.Windows.Forms.Label()
        Me.lblcommmaxretries = New System.Windows.Forms.Label()
        Me.lblcommipaddr = New System.Windows.Forms.Label()
        Me.lblcommserverdetails = New System.Windows.Forms.Label()
        Me.lblcommtransmode = New System.Windows.Forms.Label()
        Me.lblcommfiletype = New System.Windows.Forms.Label()
        Me.lblcommandstext = New System.Windows.Forms.Label()
        Me.butcommanddownload = New System.Windows.Forms.Button()
        Me.butcommandclear = New System.Windows.Forms.Button()
        Me.butradiusapply = New System.Windows.Forms.Button()
        Me.butradiusnew = New System.Windows.Forms.Button()
        Me.butradiusback = New System.Windows.Forms.Button()
        Me.lblstationidtype1 = New System.Windows.Forms.Label()
        Me.panelradiusauthentication = New System.Windows.Forms.Panel()
        Me.cbomacdelimeter = New System.Windows.Forms.ComboBox()
        Me.lblmacdelimeter = New System.Windows.Forms.Label()
        Me.lblaeskeywrap1 = New System.Windows.Forms.Label()
        Me.chkaeskeywrap = New System.Windows.Forms.CheckBox()
        Me.lblaeskeywrap = New System.Windows.Forms.Label()
        Me.cbostationidtype = New System.Windows.Forms.ComboBox()
        Me.lblstationidtype = New System.Windows.Forms.Label()
        Me.dgradiusserver = New System.Windows.Forms.DataGridView()
        Me.lblradiusdescription = New System.Windows.Forms.Label()
        Me.dgldap = New System.Windows.Forms.DataGridView()
        Me.dgradiusacc = New System.Windows.Forms.DataGridView()
        Me.lblserverind = New System.Windows.Forms.Label()
        Me.lblservertimeoutseconds = New System.Windows.Forms.Label()
        Me.txtservertimeout = New System.Windows.Forms.TextBox()
        Me.cboserverrfcsupport = New System.Windows.Forms.ComboBox()
        Me.cboserverstatus = New System.Windows.Forms.ComboBox()
        Me.chkipsec = New System.Windows.Forms.CheckBox()
        Me.chkmanagement = New System.Windows.Forms.CheckBox()
        Me.chknetworkuser = New System.Windows.Forms.CheckBox()
        Me.lblipsec = New System.Windows.Forms.Label()
        Me.lblradiusmanagement = New System.Windows.Forms.Label()
        Me.lblnetworkuser = New System.Windows.Forms.Label()
        Me.lblservertimeout = New System.Windows.Forms.Label()
        Me.lblsupportedrfc = New System.Windows.Forms.Label()
        Me.lblradiusserverstatus = New System.Windows.Forms.Label()
        Me.txtportnum = New System.Windows.Forms.TextBox()
        Me.lblportnum = New System.Windows.Forms.Label()
        Me.lblkeywrap2 = New System.Windows.Forms.Label()
        Me.chkkeywrap1 = New System.Windows.Forms.CheckBox()
        Me.lblkeywrap1 = New System.Windows.Forms.Label()
        Me.txtconfirmsharedsecret = New System.Windows.Forms.TextBox()
        Me.lblconfirmsharedsecret = New System.Windows.Forms.Label()
        Me.txtsharedsecret = New System.Windows.Forms.TextBox()
        Me.cbosharedsecretformat = New System.Windows.Forms.ComboBox()
        Me.lblsharedsecret = New System.Windows.Forms.Label()
        Me.lblsharedsecretformat = New System.Windows.Forms.Label()
        Me.txtserveripadd = New System.Windows.Forms.TextBox()
        Me.lblserveripadd = New System.Windows.Forms.Label()
        Me.cboserverindex = New System.Windows.Forms.ComboBox()
        Me.lblserverindex = New System.Windows.Forms.Label()
        Me.lbluserobjecttype = New System.Windows.Forms.Label()
        Me.txtuserobjecttype = New System.Windows.Forms.TextBox()
        Me.paneleap1 = New System.Windows.Forms.Panel()
        Me.butlocaleapapply = New System.Windows.Forms.Button()
        Me.butlocaleapnew = New System.Windows.Forms.Button()
        Me.dglocaleap = New System.Windows.Forms.DataGridView()
        Me.lbllocaleap = New System.Windows.Forms.Label()
        Me.txteapprofname = New System.Windows.Forms.TextBox()
        Me.lbleapprofname = New System.Windows.Forms.Label()
        Me.lbllocaleapprofname = New System.Windows.Forms.Label()
        Me.cboeapcertissuer = New System.Windows.Forms.ComboBox()
        Me.lbleapfast = New System.Windows.Forms.Label()
        Me.chkeapcacert = New System.Windows.Forms.CheckBox()
        Me.lblpeap = New System.Windows.Forms.Label()
        Me.chkeapcertdate = New System.Windows.Forms.CheckBox()
        Me.lbleaplocalcertificate = New System.Windows.Forms.Label()
        Me.chkeapcnident = New System.Windows.Forms.CheckBox()
        Me.lbleapclientcertificate = New System.Windows.Forms.Label()
        Me.chkeapclientcert = New System.Windows.Forms.CheckBox()
        Me.lbleapcertificateissuer = New System.Windows.Forms.Label()
        Me.chkeaplocalcert = New System.Windows.Forms.CheckBox()
        Me.lbleapcacertificate = New System.Windows.Forms.Label()
        Me.chkpeap = New System.Windows.Forms.CheckBox()
        Me.lbleapcnidentity = New System.Windows.Forms.Label()
        Me.chkeaptls = New System.Windows.Forms.CheckBox()
        Me.lbleapdatevalidity = New System.Windows.Forms.Label()
        Me.chkeapfast = New System.Windows.Forms.CheckBox()
        Me.lblleap = New System.Windows.Forms.Label()
        Me.chkleap = New System.Windows.Forms.CheckBox()
        Me.lbleaptls = New System.Windows.Forms.Label()
        Me.lbllocaleapprofilename1 = New System.Windows.Forms.Label()
        Me.panellocalnetusers1 = New System.Windows.Forms.Panel()
        Me.butlocnetuserapply = New System.Windows.Forms.Button()
        Me.butlocnetusernew = New System.Windows.Forms.Button()
        Me.lbllocalnetusers = New System.Windows.Forms.Label()
        Me.dglocalnetusers = New System.Windows.Forms.DataGridView()
        Me.lblnetusername = New System.Windows.Forms.Label()
        Me.lblnetpassword = New System.Windows.Forms.Label()
        Me.lblnetguestuser = New System.Windows.Forms.Label()
        Me.txtnetdescription = New System.Windows.Forms.TextBox()
        Me.lblnetconfirmpassword = New System.Windows.Forms.Label()
        Me.txtnetconfirmpassword = New System.Windows.Forms.TextBox()
        Me.lblnetdescription = New System.Windows.Forms.Label()
        Me.txtnetusername = New System.Windows.Forms.TextBox()
        Me.lblnetwlanprofile = New System.Windows.Forms.Label()
        Me.txtnetpassword = New System.Windows.Forms.TextBox()
        Me.chknetguestuser = New System.Windows.Forms.CheckBox()
        Me.cbonetwanprofile = New System.Windows.Forms.ComboBox()
        Me.butwebauthapply = New System.Windows.Forms.Button()
        Me.butwebauthpreview = New System.Windows.Forms.Button()
        Me.lblwebauthmessage1 = New System.Windows.Forms.Label()
        Me.lblwebauthwelcome = New System.Windows.Forms.Label()
        Me.rdowebauthhide = New System.Windows.Forms.RadioButton()
        Me.rdowebauthshow = New System.Windows.Forms.RadioButton()
        Me.lblwebauthmessage = New System.Windows.Forms.Label()
        Me.lblwebauthheadline = New System.Windows.Forms.Label()
        Me.lblciscologo = New System.Windows.Forms.Label()
        Me.lblloginsuccpagetype = New System.Windows.Forms.Label()
        Me.txtredirecturl = New System.Windows.Forms.TextBox()
        Me.lblredirecturl = New System.Windows.Forms.Label()
        Me.cbowebauthtype = New System.Windows.Forms.ComboBox()
        Me.lblwebauthtype = New System.Windows.Forms.Label()
        Me.lblwebloginpage = New System.Windows.Forms.Label()
        Me.chksslcertificate = New System.Windows.Forms.CheckBox()
        Me.txtwebcertificatetext = New System.Windows.Forms.TextBox()
        Me.lblcontcertificate = New System.Windows.Forms.Label()
        Me.txtfallbackinterval = New System.Windows.Forms.TextBox()
        Me.lblfallbackinterval = New System.Windows.Forms.Label()
        Me.buttacacsnew = New System.Windows.Forms.Button()
        Me.buttacacsback = New System.Windows.Forms.Button()
        Me.paneltacacsnew = New System.Windows.Forms.Panel()
        Me.lbltacacsdes = New System.Windows.Forms.Label()
        Me.dgtacacs = New System.Windows.Forms.DataGridView()
        Me.lbltacacsservindex = New System.Windows.Forms.Label()
        Me.lbltacacstimeoutsec = New System.Windows.Forms.Label()
        Me.cbotacacsservindex = New System.Windows.Forms.ComboBox()
        Me.cbotacacsserverstatus = New System.Windows.Forms.ComboBox()
        Me.lbltacacsserverind = New System.Windows.Forms.Label()
        Me.txttacacsservertimeout = New System.Windows.Forms.TextBox()
        Me.lbltacacsservipadd = New System.Windows.Forms.Label()
        Me.txttacacsportnum = New System.Windows.Forms.TextBox()
        Me.lbltacacssharedsecretformat = New System.Windows.Forms.Label()
        Me.txttacacsconfirmsharedsecret = New System.Windows.Forms.TextBox()
        Me.lbltacacsconfirmsharedsecret = New System.Windows.Forms.Label()
        Me.lbltacacsportnum = New System.Windows.Forms.Label()
        Me.txttacacsserveradd = New System.Windows.Forms.TextBox()
        Me.lbltacacsserverstatus = New System.Windows.Forms.Label()
        Me.lbltacacsservertimeout = New System.Windows.Forms.Label()
        Me.txttacacssharedsecret = New System.Windows.Forms.TextBox()
        Me.lbltacacssharedsecret = New System.Windows.Forms.Label()
        Me.cbotacacssecretformat = New System.Windows.Forms.ComboBox()
        Me.butsecmacfilternew = New System.Windows.Forms.Button()
        Me.butsecmacfilterapply = New System.Windows.Forms.Button()
        Me.lblsecmacfilter3 = New System.Windows.Forms.Label()
        Me.cbosecmacfilter2 = New System.Windows.Forms.ComboBox()
        Me.cbosecmacfilter1 = New System.Windows.Forms.ComboBox()
        Me.lblsecmacfilter2 = New System.Windows.Forms.Label()
        Me.lblsecmacfilter1 = New System.Windows.Forms.Label()
        Me.dgsecmacfilter = New System.Windows.Forms.DataGridView()
        Me.lblseclocalmacfilters = New System.Windows.Forms.Label()
        Me.lblsecmacfiltertext = New System.Windows.Forms.Label()
        Me.txtsecmacfiltersearch = New System.Windows.Forms.TextBox()
        Me.butsecmacfiltersearch = New System.Windows.Forms.Button()
        Me.chksecmacfilter1 = New System.Windows.Forms.CheckBox()
        Me.butlocaleapgeneral1 = New System.Windows.Forms.Button()
        Me.txteapgeneral9 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral8 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral6 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral5 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral4 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral3 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral2 = New System.Windows.Forms.TextBox()
        Me.txteapgeneral1 = New System.Windows.Forms.TextBox()
        Me.lbllocaleapgeneral10 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral9 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral8 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral7 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral6 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral5 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral4 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral3 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral2 = New System.Windows.Forms.Label()
        Me.lbllocaleapgeneral1 = New System.Windows.Forms.Label()
        Me.cboeapgeneral1 = New System.Windows.Forms.ComboBox()
        Me.chkeapgeneral1 = New System.Windows.Forms.CheckBox()
        Me.lbllocaleapgeneral11 = New System.Windows.Forms.Label()
        Me.lblmonitortext4 = New System.Windows.Forms.LinkLabel()
        Me.lblmonitortext5 = New System.Windows.Forms.LinkLabel()
        Me.lblmonitortext3 = New System.Windows.Forms.Label()
        Me.lblmonitortext2 = New System.Windows.Forms.Label()
        Me.lblmonitortext1 = New System.Windows.Forms.Label()
        Me.lblmonitortext = New System.Windows.Forms.Label()
        Me.butaddgroup = New System.Windows.Forms.Button()
        Me.buttelnetsshapply = New System.Windows.Forms.Button()
        Me.cboallowsshsession = New System.Windows.Forms.ComboBox()
        Me.cboallowtelnetsesion = New System.Windows.Forms.ComboBox()
        Me.cbomaxtelnetsession = New System.Windows.Forms.ComboBox()
        Me.lblallowsshsession = New System.Windows.Forms.Label()
        Me.txttelnetlogintime = New System.Windows.Forms.TextBox()
        Me.lblallowtelnetsession = New System.Windows.Forms.Label()
        Me.lblmaxtelnetsessions = New System.Windows.Forms.Label()
        Me.lbltelnetlogintime = New System.Windows.Forms.Label()
        Me.lblmanagementtelnetssh = New System.Windows.Forms.Label()
        Me.txtmulticast2 = New System.Windows.Forms.TextBox()
        Me.txtmulticast1 = New System.Windows.Forms.TextBox()
        Me.chkmulticast2 = New System.Windows.Forms.CheckBox()
        Me.chkmulticast1 = New System.Windows.Forms.CheckBox()
        Me.buttelnetsshnew = New System.Windows.Forms.Button()
        Me.butcommsettimezone = New System.Windows.Forms.Button()
        Me.butcommsetdatetime = New System.Windows.Forms.Button()
        Me.lblcommsettime = New System.Windows.Forms.Label()
        Me.lblcommcurtime1 = New System.Windows.Forms.Label()
        Me.lblcommdeltamins = New System.Windows.Forms.Label()
        Me.txtcommdeltamins = New System.Windows.Forms.TextBox()
        Me.txtcommdeltahours = New System.Windows.Forms.TextBox()
        Me.lblcommdeltahours = New System.Windows.Forms.Label()
        Me.txtcommseconds = New System.Windows.Forms.TextBox()
        Me.txtcommminutes = New System.Windows.Forms.TextBox()
        Me.cbocommhour = New System.Windows.Forms.ComboBox()
        Me.txtcommyear = New System.Windows.Forms.TextBox()
        Me.cbocommday = New System.Windows.Forms.ComboBox()
        Me.cbocommmonth = New System.Windows.Forms.ComboBox()
        Me.lblcommdelta = New System.Windows.Forms.Label()
        Me.lblcommtimezone = New System.Windows.Forms.Label()
        Me.lblcommseconds = New System.Windows.Forms.Label()
        Me.lblcommminutes = New System.Windows.Forms.Label()
        Me.lblcommhour = New System.Windows.Forms.Label()
        Me.lblcommtime = New System.Windows.Forms.Label()
        Me.lblcommyear = New System.Windows.Forms.Label()
        Me.lblcommday = New System.Windows.Forms.Label()
        Me.lblcommmonth = New System.Windows.Forms.Label()
        Me.lblcommdate = New System.Windows.Forms.Label()
        Me.lblcommcurtime = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblmgmtparity = New System.Windows.Forms.Label()
        Me.lblmgmtstopbits = New System.Windows.Forms.Label()
        Me.lblflowcontrol = New System.Windows.Forms.Label()
        Me.lblcharactersize = New System.Windows.Forms.Label()
        Me.cbobaudrate = New System.Windows.Forms.ComboBox()
        Me.lblbaudrate = New System.Windows.Forms.Label()
        Me.txtserportlogintimeout = New System.Windows.Forms.TextBox()
        Me.lblserportlogintimeout = New System.Windows.Forms.Label()
        Me.lblmgmtserialport = New System.Windows.Forms.Label()
        Me.chksyslogtraceinfo = New System.Windows.Forms.CheckBox()
        Me.chksyslogfileinfo = New System.Windows.Forms.CheckBox()
        Me.lblsyslogtraceinfo = New System.Windows.Forms.Label()
        Me.lblsyslogfileinfo = New System.Windows.Forms.Label()
        Me.lblconsoleloglevel = New System.Windows.Forms.Label()
        Me.lblmsgloginfo = New System.Windows.Forms.Label()
        Me.cboconsoleloglevel = New System.Windows.Forms.ComboBox()
        Me.cbobufloglevel = New System.Windows.Forms.ComboBox()
        Me.cbosyslogfacility = New System.Windows.Forms.ComboBox()
        Me.cbosysloglevel = New System.Windows.Forms.ComboBox()
        Me.lblbufloglevel = New System.Windows.Forms.Label()
        Me.lblsyslogfacility = New System.Windows.Forms.Label()
        Me.lblsysloglevel = New System.Windows.Forms.Label()
        Me.lblsyslogserver = New System.Windows.Forms.Label()
        Me.butsyslogapply = New System.Windows.Forms.Button()
        Me.butsyslogadd = New System.Windows.Forms.Button()
        Me.txtsyslogserveripaddress = New System.Windows.Forms.TextBox()
        Me.lblsyslogserveripaddress = New System.Windows.Forms.Label()
        Me.lblsysloginfo = New System.Windows.Forms.Label()
        Me.cbosnmpv3mode = New System.Windows.Forms.ComboBox()
        Me.cbosnmpv2cmode = New System.Windows.Forms.ComboBox()
        Me.cbosnmpv1mode = New System.Windows.Forms.ComboBox()
        Me.txtsnmptrapportnum = New System.Windows.Forms.TextBox()
        Me.txtsnmpcontact = New System.Windows.Forms.TextBox()
        Me.txtsnmplocation = New System.Windows.Forms.TextBox()
        Me.txtsnmpname = New System.Windows.Forms.TextBox()
        Me.butsnmpapply = New System.Windows.Forms.Button()
        Me.lblsnmpv3mode = New System.Windows.Forms.Label()
        Me.lblsnmpv2cmode = New System.Windows.Forms.Label()
        Me.lblsnmpv1mode = New System.Windows.Forms.Label()
        Me.lblsnmptrapportnum = New System.Windows.Forms.Label()
        Me.lblsnmpportnum = New System.Windows.Forms.Label()
        Me.lblsnmpsysobjectid = New System.Windows.Forms.Label()
        Me.lblsnmpsysdescription = New System.Windows.Forms.Label()
        Me.lblsnmpcontact = New System.Windows.Forms.Label()
        Me.lblsnmploc = New System.Windows.Forms.Label()
        Me.lblsnmpname = New System.Windows.Forms.Label()
        Me.lblsnmpsyssummary = New System.Windows.Forms.Label()
        Me.lblcontkeepaliveinterval = New System.Windows.Forms.Label()
        Me.chkmulticastmessaging = New System.Windows.Forms.CheckBox()
        Me.butmediastreamgeneral = New System.Windows.Forms.Button()
        Me.txtsessionannnote = New System.Windows.Forms.TextBox()
        Me.txtsessionannphone = New System.Windows.Forms.TextBox()
        Me.txtsessionannemail = New System.Windows.Forms.TextBox()
        Me.txtsessionannurl = New System.Windows.Forms.TextBox()
        Me.lblsessionannnote = New System.Windows.Forms.Label()
        Me.lblsessionannphone = New System.Windows.Forms.Label()
        Me.lblsessionannemail = New System.Windows.Forms.Label()
        Me.lblsessionannurl = New System.Windows.Forms.Label()
        Me.chksessionannstate = New System.Windows.Forms.CheckBox()
        Me.lblsessionannstate = New System.Windows.Forms.Label()
        Me.lblsessionmessage = New System.Windows.Forms.Label()
        Me.chkmulticastdirectfeature = New System.Windows.Forms.CheckBox()
        Me.lblmulticastdirectfeature = New System.Windows.Forms.Label()
        Me.lblmediastreamgeneral = New System.Windows.Forms.Label()
        Me.lblpriorityorder1 = New System.Windows.Forms.Label()
        Me.butpriorityorderapply = New System.Windows.Forms.Button()
        Me.butpriorityorder4 = New System.Windows.Forms.Button()
        Me.butpriorityorder3 = New System.Windows.Forms.Button()
        Me.butpriorityorder2 = New System.Windows.Forms.Button()
        Me.butpriorityorder1 = New System.Windows.Forms.Button()
        Me.lstpriorityorder2 = New System.Windows.Forms.ListBox()
        Me.lstpriorityorder1 = New System.Windows.Forms.ListBox()
        Me.blpriorityorderauthentication1 = New System.Windows.Forms.Label()
        Me.lblpriorityordernotused = New System.Windows.Forms.Label()
        Me.lblpriorityorderauthentication = New System.Windows.Forms.Label()
        Me.lblpriorityorder = New System.Windows.Forms.Label()
        Me.lblappolicies11 = New System.Windows.Forms.Label()
        Me.butappolicysearch = New System.Windows.Forms.Button()
        Me.txtappolicy1 = New System.Windows.Forms.TextBox()
        Me.lblappolicies10 = New System.Windows.Forms.Label()
        Me.lblappolicies9 = New System.Windows.Forms.Label()
        Me.lblappolicies8 = New System.Windows.Forms.Label()
        Me.chkappolicies5 = New System.Windows.Forms.CheckBox()
        Me.chkappolicies4 = New System.Windows.Forms.CheckBox()
        Me.chkappolicies3 = New System.Windows.Forms.CheckBox()
        Me.chkappolicies2 = New System.Windows.Forms.CheckBox()
        Me.chkappolicies1 = New System.Windows.Forms.CheckBox()
        Me.lblappolicies7 = New System.Windows.Forms.Label()
        Me.lblappolicies6 = New System.Windows.Forms.Label()
        Me.lblappolicies5 = New System.Windows.Forms.Label()
        Me.lblappolicies4 = New System.Windows.Forms.Label()
        Me.lblappolicies3 = New System.Windows.Forms.Label()
        Me.lblappolicies2 = New System.Windows.Forms.Label()
        Me.butappolicyadd = New System.Windows.Forms.Button()
        Me.butappolicyapply = New System.Windows.Forms.Button()
        Me.lblappolicies1 = New System.Windows.Forms.Label()
        Me.lblappolicies12 = New System.Windows.Forms.Label()
        Me.tblcontent = New System.Windows.Forms.TableLayoutPanel()
        Me.panelnav4 = New System.Windows.Forms.Panel()
        Me.piccontroller = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblcontrollersummary = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Column2 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewLinkColumn1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewLinkColumn4 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewLinkColumn5 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewLinkColumn2 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewLinkColumn3 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tblmain.SuspendLayout()
        Me.panelnav3.SuspendLayout()
        Me.panelnav1.SuspendLayout()
        Me.panelnav2.SuspendLayout()
        Me.panelnav5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tblwlans.SuspendLayout()
        Me.panelwlannew.SuspendLayout()
        Me.panelqosprofiles.SuspendLayout()
        Me.panelsecurity.SuspendLayout()
        Me.panelcommands.SuspendLayout()
        Me.panelcontroller.SuspendLayout()
        Me.panelradius.SuspendLayout()
        Me.panellocaleap.SuspendLayout()
        Me.panellocalnetusers.SuspendLayout()
        Me.panelwebauth.SuspendLayout()
        Me.paneltacacs.SuspendLayout()
        Me.panelsecuritymacfilter.SuspendLayout()
        Me.panelmonitor.SuspendLayout()
        Me.panelmanagment.SuspendLayout()
        Me.panelcommsettime.SuspendLayout()
        Me.panelmgmtserialport.SuspendLayout()
        Me.panelsyslog.SuspendLayout()
        Me.panelsnmpsyssummary.SuspendLayout()
        Me.panelmediastream.SuspendLayout()
        Me.panelpriorityorder.SuspendLayout()
        Me.paneleapgeneral.SuspendLayout()
        Me.panelappolicies.SuspendLayout()
        Me.panelwireless.SuspendLayout()
        Me.panelmonitormain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabwlan.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.tabwlansecurity.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.panelwlansadvanced.SuspendLayout()
        Me.panelinterfaceedit.SuspendLayout()
        Me.panelradiusauthentication.SuspendLayout()
        Me.paneleap1.SuspendLayout()
        Me.panellocalnetusers1.SuspendLayout()
        Me.paneltacacsnew.SuspendLayout()
        Me.tblcontent.SuspendLayout()
        Me.panelnav4.SuspendLayout()
        CType(Me.dgwlans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgcontrollerinterface, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgqosprofile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgwirelssallaps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgradiusserver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgldap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgradiusacc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dglocaleap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dglocalnetusers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgtacacs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgsecmacfilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblmain
        '
        Me.tblmain.Name = "tblmain"
        Me.tblmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblmain.ColumnCount = 2
        Me.tblmain.RowCount = 4
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.tblmain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblmain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.tblmain.Controls.Add(Me.piclogo, 0, 0)
        Me.tblmain.Controls.Add(Me.panelnav3, 0, 1)
        Me.tblmain.Controls.Add(Me.panelnav1, 1, 0)
        Me.tblmain.Controls.Add(Me.panelnav2, 0, 2)
        Me.tblmain.Controls.Add(Me.panelnav5, 1, 1)
        Me.tblmain.Controls.Add(Me.Panel5, 0, 3)
        Me.tblmain.SetRowSpan(Me.panelnav5, 2)
        Me.tblmain.SetColumnSpan(Me.Panel5, 2)
        Me.tblmain.Controls.Add(Me.Panel5, 0, 3)
        '
        'piclogo
        '
        Me.piclogo.Name = "piclogo"
        Me.piclogo.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'panelnav3
        '
        Me.panelnav3.Name = "panelnav3"
        Me.panelnav3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelnav3.Controls.Add(Me.lbldisplay)
        '
        'panelnav1
        '
        Me.panelnav1.Name = "panelnav1"
        Me.panelnav1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelnav1.Controls.Add(Me.buthelp)
        Me.panelnav1.Controls.Add(Me.butcommands)
        Me.panelnav1.Controls.Add(Me.butrefresh)
        Me.panelnav1.Controls.Add(Me.butlogout)
        Me.panelnav1.Controls.Add(Me.butping)
        Me.panelnav1.Controls.Add(Me.butsaveconf)
        Me.panelnav1.Controls.Add(Me.butmanagement)
        Me.panelnav1.Controls.Add(Me.butfeedback)
        Me.panelnav1.Controls.Add(Me.butsecurity)
        Me.panelnav1.Controls.Add(Me.butwireless)
        Me.panelnav1.Controls.Add(Me.butcontroller)
        Me.panelnav1.Controls.Add(Me.butwlans)
        Me.panelnav1.Controls.Add(Me.butmonitor)
        Me.panelnav1.Controls.Add(Me.Label2)
        '
        'panelnav2
        '
        Me.panelnav2.Name = "panelnav2"
        Me.panelnav2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelnav2.Controls.Add(Me.treDevices)
        '
        'panelnav5
        '
        Me.panelnav5.Name = "panelnav5"
        Me.panelnav5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelnav5.Controls.Add(Me.panelradius)
        Me.panelnav5.Controls.Add(Me.tblwlans)
        Me.panelnav5.Controls.Add(Me.panelwlannew)
        Me.panelnav5.Controls.Add(Me.panelqosprofiles)
        Me.panelnav5.Controls.Add(Me.panelsecurity)
        Me.panelnav5.Controls.Add(Me.panelcommands)
        Me.panelnav5.Controls.Add(Me.panelcontroller)
        Me.panelnav5.Controls.Add(Me.panellocaleap)
        Me.panelnav5.Controls.Add(Me.panellocalnetusers)
        Me.panelnav5.Controls.Add(Me.panelwebauth)
        Me.panelnav5.Controls.Add(Me.paneltacacs)
        Me.panelnav5.Controls.Add(Me.panelsecuritymacfilter)
        Me.panelnav5.Controls.Add(Me.panelmonitor)
        Me.panelnav5.Controls.Add(Me.panelmanagment)
        Me.panelnav5.Controls.Add(Me.panelcommsettime)
        Me.panelnav5.Controls.Add(Me.panelmgmtserialport)
        Me.panelnav5.Controls.Add(Me.panelsyslog)
        Me.panelnav5.Controls.Add(Me.panelsnmpsyssummary)
        Me.panelnav5.Controls.Add(Me.panelmediastream)
        Me.panelnav5.Controls.Add(Me.panelpriorityorder)
        Me.panelnav5.Controls.Add(Me.paneleapgeneral)
        Me.panelnav5.Controls.Add(Me.panelappolicies)
        Me.panelnav5.Controls.Add(Me.panelwireless)
        Me.panelnav5.Controls.Add(Me.panelmonitormain)
        '
        'Panel5
        '
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Controls.Add(Me.butcancelandexit)
        Me.Panel5.Controls.Add(Me.butsaveandexit)
        Me.Panel5.Controls.Add(Me.butreset)
        Me.Panel5.Controls.Add(Me.butshowans)
        Me.Panel5.Controls.Add(Me.butflashcard)
        '
        'buthelp
        '
        Me.buthelp.Location = New System.Drawing.Point(6, 36)
        Me.buthelp.Name = "buthelp"
        Me.buthelp.Size = New System.Drawing.Size(116, 27)
        Me.buthelp.Text = "HELP"
        '
        'butcommands
        '
        Me.butcommands.Location = New System.Drawing.Point(726, 4)
        Me.butcommands.Name = "butcommands"
        Me.butcommands.Size = New System.Drawing.Size(116, 27)
        Me.butcommands.Text = "COMMANDS"
        '
        'butrefresh
        '
        Me.butrefresh.Location = New System.Drawing.Point(606, 36)
        Me.butrefresh.Name = "butrefresh"
        Me.butrefresh.Size = New System.Drawing.Size(116, 27)
        Me.butrefresh.Text = "Refresh"
        '
        'butlogout
        '
        Me.butlogout.Location = New System.Drawing.Point(486, 36)
        Me.butlogout.Name = "butlogout"
        Me.butlogout.Size = New System.Drawing.Size(116, 27)
        Me.butlogout.Text = "Logout"
        '
        'butping
        '
        Me.butping.Location = New System.Drawing.Point(366, 36)
        Me.butping.Name = "butping"
        Me.butping.Size = New System.Drawing.Size(116, 27)
        Me.butping.Text = "Ping"
        '
        'butsaveconf
        '
        Me.butsaveconf.Location = New System.Drawing.Point(246, 36)
        Me.butsaveconf.Name = "butsaveconf"
        Me.butsaveconf.Size = New System.Drawing.Size(116, 27)
        Me.butsaveconf.Text = "Save Configuration"
        '
        'butmanagement
        '
        Me.butmanagement.Location = New System.Drawing.Point(606, 4)
        Me.butmanagement.Name = "butmanagement"
        Me.butmanagement.Size = New System.Drawing.Size(116, 27)
        Me.butmanagement.Text = "MANAGEMENT"
        '
        'butfeedback
        '
        Me.butfeedback.Location = New System.Drawing.Point(126, 36)
        Me.butfeedback.Name = "butfeedback"
        Me.butfeedback.Size = New System.Drawing.Size(116, 27)
        Me.butfeedback.Text = "FEEDBACK"
        '
        'butsecurity
        '
        Me.butsecurity.Location = New System.Drawing.Point(486, 4)
        Me.butsecurity.Name = "butsecurity"
        Me.butsecurity.Size = New System.Drawing.Size(116, 27)
        Me.butsecurity.Text = "SECURITY"
        '
        'butwireless
        '
        Me.butwireless.Location = New System.Drawing.Point(366, 4)
        Me.butwireless.Name = "butwireless"
        Me.butwireless.Size = New System.Drawing.Size(116, 27)
        Me.butwireless.Text = "WIRELESS"
        '
        'butcontroller
        '
        Me.butcontroller.Location = New System.Drawing.Point(246, 4)
        Me.butcontroller.Name = "butcontroller"
        Me.butcontroller.Size = New System.Drawing.Size(116, 27)
        Me.butcontroller.Text = "CONTROLLER"
        '
        'butwlans
        '
        Me.butwlans.Location = New System.Drawing.Point(126, 4)
        Me.butwlans.Name = "butwlans"
        Me.butwlans.Size = New System.Drawing.Size(116, 27)
        Me.butwlans.Text = "WLANs"
        '
        'butmonitor
        '
        Me.butmonitor.Location = New System.Drawing.Point(6, 4)
        Me.butmonitor.Name = "butmonitor"
        Me.butmonitor.Size = New System.Drawing.Size(116, 27)
        Me.butmonitor.Text = "MONITOR"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(700, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = ""
        '
        'lbldisplay
        '
        Me.lbldisplay.AutoSize = True
        Me.lbldisplay.Location = New System.Drawing.Point(6, 6)
        Me.lbldisplay.Name = "lbldisplay"
        Me.lbldisplay.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbldisplay.Text = "Monitor"
        '
        'treDevices
        '
        Me.treDevices.Name = "treDevices"
        Me.treDevices.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'butcancelandexit
        '
        Me.butcancelandexit.Location = New System.Drawing.Point(10, 8)
        Me.butcancelandexit.Name = "butcancelandexit"
        Me.butcancelandexit.Size = New System.Drawing.Size(140, 30)
        Me.butcancelandexit.Text = "Cancel && Exit"
        '
        'butsaveandexit
        '
        Me.butsaveandexit.Location = New System.Drawing.Point(160, 8)
        Me.butsaveandexit.Name = "butsaveandexit"
        Me.butsaveandexit.Size = New System.Drawing.Size(140, 30)
        Me.butsaveandexit.Text = "Save && Exit"
        '
        'butreset
        '
        Me.butreset.Location = New System.Drawing.Point(310, 8)
        Me.butreset.Name = "butreset"
        Me.butreset.Size = New System.Drawing.Size(140, 30)
        Me.butreset.Text = "Reset"
        '
        'butshowans
        '
        Me.butshowans.Location = New System.Drawing.Point(460, 8)
        Me.butshowans.Name = "butshowans"
        Me.butshowans.Size = New System.Drawing.Size(140, 30)
        Me.butshowans.Text = "Show Answer"
        '
        'butflashcard
        '
        Me.butflashcard.Location = New System.Drawing.Point(610, 8)
        Me.butflashcard.Name = "butflashcard"
        Me.butflashcard.Size = New System.Drawing.Size(140, 30)
        Me.butflashcard.Text = "Flash Card"
        '
        'tblwlans
        '
        Me.tblwlans.Name = "tblwlans"
        Me.tblwlans.ColumnCount = 1
        Me.tblwlans.RowCount = 3
        Me.tblwlans.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblwlans.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblwlans.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblwlans.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblwlans.Controls.Add(Me.dgwlans, 0, 2)
        Me.tblwlans.Controls.Add(Me.Label8, 0, 0)
        Me.tblwlans.Controls.Add(Me.Panel1, 0, 1)
        '
        'panelwlannew
        '
        Me.panelwlannew.Name = "panelwlannew"
        Me.panelwlannew.AutoScroll = True
        Me.panelwlannew.Controls.Add(Me.tabwlan)
        Me.panelwlannew.Controls.Add(Me.cbowlanid)
        Me.panelwlannew.Controls.Add(Me.lblwlanid)
        Me.panelwlannew.Controls.Add(Me.txtwlanssid)
        Me.panelwlannew.Controls.Add(Me.lblwlanssid)
        Me.panelwlannew.Controls.Add(Me.txtwlanprofname)
        Me.panelwlannew.Controls.Add(Me.lblwlanprfname)
        Me.panelwlannew.Controls.Add(Me.cbowlantype)
        Me.panelwlannew.Controls.Add(Me.lblwlantype)
        Me.panelwlannew.Controls.Add(Me.butwlansapply)
        Me.panelwlannew.Controls.Add(Me.butwlansback)
        Me.panelwlannew.Controls.Add(Me.lblwlannew)
        '
        'panelqosprofiles
        '
        Me.panelqosprofiles.Name = "panelqosprofiles"
        Me.panelqosprofiles.Controls.Add(Me.butqosreset)
        Me.panelqosprofiles.Controls.Add(Me.butqosapply)
        Me.panelqosprofiles.Controls.Add(Me.butqosback)
        Me.panelqosprofiles.Controls.Add(Me.cboqosprotocol)
        Me.panelqosprofiles.Controls.Add(Me.txtqosprofdescription)
        Me.panelqosprofiles.Controls.Add(Me.lblqosprotocol)
        Me.panelqosprofiles.Controls.Add(Me.lblqosdescp)
        Me.panelqosprofiles.Controls.Add(Me.lblqosprofilename)
        Me.panelqosprofiles.Controls.Add(Me.lblqosprofname)
        Me.panelqosprofiles.Controls.Add(Me.lblqosprofileedit)
        Me.panelqosprofiles.Controls.Add(Me.dgqosprofile)
        '
        'panelsecurity
        '
        Me.panelsecurity.Name = "panelsecurity"
        Me.panelsecurity.Controls.Add(Me.txtsecmaxdatabaseentries)
        Me.panelsecurity.Controls.Add(Me.lblnoofentries)
        Me.panelsecurity.Controls.Add(Me.lblseccurmax)
        Me.panelsecurity.Controls.Add(Me.lblnumofentries)
        Me.panelsecurity.Controls.Add(Me.lblsecmax)
        Me.panelsecurity.Controls.Add(Me.lblsecgeneral)
        '
        'panelcommands
        '
        Me.panelcommands.Name = "panelcommands"
        Me.panelcommands.Controls.Add(Me.cbocommandtransfermode)
        Me.panelcommands.Controls.Add(Me.cbocommandfiletype)
        Me.panelcommands.Controls.Add(Me.txtcommandfilename)
        Me.panelcommands.Controls.Add(Me.txtcommandfilepath)
        Me.panelcommands.Controls.Add(Me.txtcommandtimeout)
        Me.panelcommands.Controls.Add(Me.txtcommandmaxretries)
        Me.panelcommands.Controls.Add(Me.txtcommandipaddress)
        Me.panelcommands.Controls.Add(Me.lblcommfilename)
        Me.panelcommands.Controls.Add(Me.lblcommfilepath)
        Me.panelcommands.Controls.Add(Me.lblcommtimeout)
        Me.panelcommands.Controls.Add(Me.lblcommmaxretries)
        Me.panelcommands.Controls.Add(Me.lblcommipaddr)
        Me.panelcommands.Controls.Add(Me.lblcommserverdetails)
        Me.panelcommands.Controls.Add(Me.lblcommtransmode)
        Me.panelcommands.Controls.Add(Me.lblcommfiletype)
        Me.panelcommands.Controls.Add(Me.lblcommandstext)
        Me.panelcommands.Controls.Add(Me.butcommanddownload)
        Me.panelcommands.Controls.Add(Me.butcommandclear)
        '
        'panelcontroller
        '
        Me.panelcontroller.Name = "panelcontroller"
        Me.panelcontroller.AutoScroll = True
        Me.panelcontroller.Controls.Add(Me.panelinterfaceedit)
        Me.panelcontroller.Controls.Add(Me.butcontrollerapply)
        Me.panelcontroller.Controls.Add(Me.ButcontrollerBack)
        Me.panelcontroller.Controls.Add(Me.dgcontrollerinterface)
        Me.panelcontroller.Controls.Add(Me.lblcontrollergeneral)
        Me.panelcontroller.Controls.Add(Me.txtwebauthproxyredport)
        Me.panelcontroller.Controls.Add(Me.lblinttempalarm1)
        Me.panelcontroller.Controls.Add(Me.lblcommercial)
        Me.panelcontroller.Controls.Add(Me.txtarptimeout)
        Me.panelcontroller.Controls.Add(Me.txtuseridletimeout)
        Me.panelcontroller.Controls.Add(Me.txtrfgroupname)
        Me.panelcontroller.Controls.Add(Me.txtdefmobdomname)
        Me.panelcontroller.Controls.Add(Me.lblwebauthproxyredport)
        Me.panelcontroller.Controls.Add(Me.lblwebauthproxyredmode)
        Me.panelcontroller.Controls.Add(Me.lblinttempalarm)
        Me.panelcontroller.Controls.Add(Me.lblopenv)
        Me.panelcontroller.Controls.Add(Me.lblwebradiusauthentication)
        Me.panelcontroller.Controls.Add(Me.lblarptimeout)
        Me.panelcontroller.Controls.Add(Me.lbluserideltimeout)
        Me.panelcontroller.Controls.Add(Me.lblrfgroupname)
        Me.panelcontroller.Controls.Add(Me.lbldefmobilitydomname)
        Me.panelcontroller.Controls.Add(Me.lblfastssidchange)
        Me.panelcontroller.Controls.Add(Me.cbowebauthproxyredmode)
        Me.panelcontroller.Controls.Add(Me.cbowebradiusauth)
        Me.panelcontroller.Controls.Add(Me.cbofastssidchange)
        Me.panelcontroller.Controls.Add(Me.cboapfallback)
        Me.panelcontroller.Controls.Add(Me.lblapfallback)
        Me.panelcontroller.Controls.Add(Me.lblapmulticastgroupadd)
        Me.panelcontroller.Controls.Add(Me.txtapmulticastmode)
        Me.panelcontroller.Controls.Add(Me.cboapmulticastmode)
        Me.panelcontroller.Controls.Add(Me.lblmulticastmode)
        Me.panelcontroller.Controls.Add(Me.cbobroadcastforwarding)
        Me.panelcontroller.Controls.Add(Me.lblcontrollerbroadcast)
        Me.panelcontroller.Controls.Add(Me.cboflowcontrolmode)
        Me.panelcontroller.Controls.Add(Me.lblflowcontrolmode)
        Me.panelcontroller.Controls.Add(Me.txtcontrollernmae)
        Me.panelcontroller.Controls.Add(Me.lblcontrollername)
        '
        'panelradius
        '
        Me.panelradius.Name = "panelradius"
        Me.panelradius.AutoScroll = True
        Me.panelradius.Controls.Add(Me.butradiusapply)
        Me.panelradius.Controls.Add(Me.butradiusnew)
        Me.panelradius.Controls.Add(Me.butradiusback)
        Me.panelradius.Controls.Add(Me.lblstationidtype1)
        Me.panelradius.Controls.Add(Me.panelradiusauthentication)
        Me.panelradius.Controls.Add(Me.cbomacdelimeter)
        Me.panelradius.Controls.Add(Me.lblmacdelimeter)
        Me.panelradius.Controls.Add(Me.lblaeskeywrap1)
        Me.panelradius.Controls.Add(Me.chkaeskeywrap)
        Me.panelradius.Controls.Add(Me.lblaeskeywrap)
        Me.panelradius.Controls.Add(Me.cbostationidtype)
        Me.panelradius.Controls.Add(Me.lblstationidtype)
        Me.panelradius.Controls.Add(Me.dgradiusserver)
        Me.panelradius.Controls.Add(Me.lblradiusdescription)
        Me.panelradius.Controls.Add(Me.dgldap)
        Me.panelradius.Controls.Add(Me.dgradiusacc)
        '
        'panellocaleap
        '
        Me.panellocaleap.Name = "panellocaleap"
        Me.panellocaleap.Controls.Add(Me.paneleap1)
        Me.panellocaleap.Controls.Add(Me.butlocaleapapply)
        Me.panellocaleap.Controls.Add(Me.butlocaleapnew)
        Me.panellocaleap.Controls.Add(Me.dglocaleap)
        Me.panellocaleap.Controls.Add(Me.lbllocaleap)
        Me.panellocaleap.Controls.Add(Me.txteapprofname)
        Me.panellocaleap.Controls.Add(Me.lbleapprofname)
        '
        'panellocalnetusers
        '
        Me.panellocalnetusers.Name = "panellocalnetusers"
        Me.panellocalnetusers.Controls.Add(Me.panellocalnetusers1)
        Me.panellocalnetusers.Controls.Add(Me.butlocnetuserapply)
        Me.panellocalnetusers.Controls.Add(Me.butlocnetusernew)
        Me.panellocalnetusers.Controls.Add(Me.lbllocalnetusers)
        Me.panellocalnetusers.Controls.Add(Me.dglocalnetusers)
        '
        'panelwebauth
        '
        Me.panelwebauth.Name = "panelwebauth"
        Me.panelwebauth.Controls.Add(Me.butwebauthapply)
        Me.panelwebauth.Controls.Add(Me.butwebauthpreview)
        Me.panelwebauth.Controls.Add(Me.lblwebauthmessage1)
        Me.panelwebauth.Controls.Add(Me.lblwebauthwelcome)
        Me.panelwebauth.Controls.Add(Me.rdowebauthhide)
        Me.panelwebauth.Controls.Add(Me.rdowebauthshow)
        Me.panelwebauth.Controls.Add(Me.lblwebauthmessage)
        Me.panelwebauth.Controls.Add(Me.lblwebauthheadline)
        Me.panelwebauth.Controls.Add(Me.lblciscologo)
        Me.panelwebauth.Controls.Add(Me.lblloginsuccpagetype)
        Me.panelwebauth.Controls.Add(Me.txtredirecturl)
        Me.panelwebauth.Controls.Add(Me.lblredirecturl)
        Me.panelwebauth.Controls.Add(Me.cbowebauthtype)
        Me.panelwebauth.Controls.Add(Me.lblwebauthtype)
        Me.panelwebauth.Controls.Add(Me.lblwebloginpage)
        Me.panelwebauth.Controls.Add(Me.chksslcertificate)
        Me.panelwebauth.Controls.Add(Me.txtwebcertificatetext)
        Me.panelwebauth.Controls.Add(Me.lblcontcertificate)
        Me.panelwebauth.Controls.Add(Me.txtfallbackinterval)
        Me.panelwebauth.Controls.Add(Me.lblfallbackinterval)
        '
        'paneltacacs
        '
        Me.paneltacacs.Name = "paneltacacs"
        Me.paneltacacs.Controls.Add(Me.buttacacsnew)
        Me.paneltacacs.Controls.Add(Me.buttacacsback)
        Me.paneltacacs.Controls.Add(Me.paneltacacsnew)
        Me.paneltacacs.Controls.Add(Me.lbltacacsdes)
        Me.paneltacacs.Controls.Add(Me.dgtacacs)
        '
        'panelsecuritymacfilter
        '
        Me.panelsecuritymacfilter.Name = "panelsecuritymacfilter"
        Me.panelsecuritymacfilter.Controls.Add(Me.butsecmacfilternew)
        Me.panelsecuritymacfilter.Controls.Add(Me.butsecmacfilterapply)
        Me.panelsecuritymacfilter.Controls.Add(Me.lblsecmacfilter3)
        Me.panelsecuritymacfilter.Controls.Add(Me.cbosecmacfilter2)
        Me.panelsecuritymacfilter.Controls.Add(Me.cbosecmacfilter1)
        Me.panelsecuritymacfilter.Controls.Add(Me.lblsecmacfilter2)
        Me.panelsecuritymacfilter.Controls.Add(Me.lblsecmacfilter1)
        Me.panelsecuritymacfilter.Controls.Add(Me.dgsecmacfilter)
        Me.panelsecuritymacfilter.Controls.Add(Me.lblseclocalmacfilters)
        Me.panelsecuritymacfilter.Controls.Add(Me.lblsecmacfiltertext)
        Me.panelsecuritymacfilter.Controls.Add(Me.txtsecmacfiltersearch)
        Me.panelsecuritymacfilter.Controls.Add(Me.butsecmacfiltersearch)
        Me.panelsecuritymacfilter.Controls.Add(Me.chksecmacfilter1)
        '
        'panelmonitor
        '
        Me.panelmonitor.Name = "panelmonitor"
        Me.panelmonitor.Controls.Add(Me.lblmonitortext4)
        Me.panelmonitor.Controls.Add(Me.lblmonitortext5)
        Me.panelmonitor.Controls.Add(Me.lblmonitortext3)
        Me.panelmonitor.Controls.Add(Me.lblmonitortext2)
        Me.panelmonitor.Controls.Add(Me.lblmonitortext1)
        Me.panelmonitor.Controls.Add(Me.lblmonitortext)
        Me.panelmonitor.Controls.Add(Me.butaddgroup)
        '
        'panelmanagment
        '
        Me.panelmanagment.Name = "panelmanagment"
        Me.panelmanagment.Controls.Add(Me.buttelnetsshapply)
        Me.panelmanagment.Controls.Add(Me.cboallowsshsession)
        Me.panelmanagment.Controls.Add(Me.cboallowtelnetsesion)
        Me.panelmanagment.Controls.Add(Me.cbomaxtelnetsession)
        Me.panelmanagment.Controls.Add(Me.lblallowsshsession)
        Me.panelmanagment.Controls.Add(Me.txttelnetlogintime)
        Me.panelmanagment.Controls.Add(Me.lblallowtelnetsession)
        Me.panelmanagment.Controls.Add(Me.lblmaxtelnetsessions)
        Me.panelmanagment.Controls.Add(Me.lbltelnetlogintime)
        Me.panelmanagment.Controls.Add(Me.lblmanagementtelnetssh)
        Me.panelmanagment.Controls.Add(Me.txtmulticast2)
        Me.panelmanagment.Controls.Add(Me.txtmulticast1)
        Me.panelmanagment.Controls.Add(Me.chkmulticast2)
        Me.panelmanagment.Controls.Add(Me.chkmulticast1)
        Me.panelmanagment.Controls.Add(Me.buttelnetsshnew)
        '
        'panelcommsettime
        '
        Me.panelcommsettime.Name = "panelcommsettime"
        Me.panelcommsettime.Controls.Add(Me.butcommsettimezone)
        Me.panelcommsettime.Controls.Add(Me.butcommsetdatetime)
        Me.panelcommsettime.Controls.Add(Me.lblcommsettime)
        Me.panelcommsettime.Controls.Add(Me.lblcommcurtime1)
        Me.panelcommsettime.Controls.Add(Me.lblcommdeltamins)
        Me.panelcommsettime.Controls.Add(Me.txtcommdeltamins)
        Me.panelcommsettime.Controls.Add(Me.txtcommdeltahours)
        Me.panelcommsettime.Controls.Add(Me.lblcommdeltahours)
        Me.panelcommsettime.Controls.Add(Me.txtcommseconds)
        Me.panelcommsettime.Controls.Add(Me.txtcommminutes)
        Me.panelcommsettime.Controls.Add(Me.cbocommhour)
        Me.panelcommsettime.Controls.Add(Me.txtcommyear)
        Me.panelcommsettime.Controls.Add(Me.cbocommday)
        Me.panelcommsettime.Controls.Add(Me.cbocommmonth)
        Me.panelcommsettime.Controls.Add(Me.lblcommdelta)
        Me.panelcommsettime.Controls.Add(Me.lblcommtimezone)
        Me.panelcommsettime.Controls.Add(Me.lblcommseconds)
        Me.panelcommsettime.Controls.Add(Me.lblcommminutes)
        Me.panelcommsettime.Controls.Add(Me.lblcommhour)
        Me.panelcommsettime.Controls.Add(Me.lblcommtime)
        Me.panelcommsettime.Controls.Add(Me.lblcommyear)
        Me.panelcommsettime.Controls.Add(Me.lblcommday)
        Me.panelcommsettime.Controls.Add(Me.lblcommmonth)
        Me.panelcommsettime.Controls.Add(Me.lblcommdate)
        Me.panelcommsettime.Controls.Add(Me.lblcommcurtime)
        '
        'panelmgmtserialport
        '
        Me.panelmgmtserialport.Name = "panelmgmtserialport"
        Me.panelmgmtserialport.Controls.Add(Me.Button1)
        Me.panelmgmtserialport.Controls.Add(Me.lblmgmtparity)
        Me.panelmgmtserialport.Controls.Add(Me.lblmgmtstopbits)
        Me.panelmgmtserialport.Controls.Add(Me.lblflowcontrol)
        Me.panelmgmtserialport.Controls.Add(Me.lblcharactersize)
        Me.panelmgmtserialport.Controls.Add(Me.cbobaudrate)
        Me.panelmgmtserialport.Controls.Add(Me.lblbaudrate)
        Me.panelmgmtserialport.Controls.Add(Me.txtserportlogintimeout)
        Me.panelmgmtserialport.Controls.Add(Me.lblserportlogintimeout)
        Me.panelmgmtserialport.Controls.Add(Me.lblmgmtserialport)
        '
        'panelsyslog
        '
        Me.panelsyslog.Name = "panelsyslog"
        Me.panelsyslog.Controls.Add(Me.chksyslogtraceinfo)
        Me.panelsyslog.Controls.Add(Me.chksyslogfileinfo)
        Me.panelsyslog.Controls.Add(Me.lblsyslogtraceinfo)
        Me.panelsyslog.Controls.Add(Me.lblsyslogfileinfo)
        Me.panelsyslog.Controls.Add(Me.lblconsoleloglevel)
        Me.panelsyslog.Controls.Add(Me.lblmsgloginfo)
        Me.panelsyslog.Controls.Add(Me.cboconsoleloglevel)
        Me.panelsyslog.Controls.Add(Me.cbobufloglevel)
        Me.panelsyslog.Controls.Add(Me.cbosyslogfacility)
        Me.panelsyslog.Controls.Add(Me.cbosysloglevel)
        Me.panelsyslog.Controls.Add(Me.lblbufloglevel)
        Me.panelsyslog.Controls.Add(Me.lblsyslogfacility)
        Me.panelsyslog.Controls.Add(Me.lblsysloglevel)
        Me.panelsyslog.Controls.Add(Me.lblsyslogserver)
        Me.panelsyslog.Controls.Add(Me.butsyslogapply)
        Me.panelsyslog.Controls.Add(Me.butsyslogadd)
        Me.panelsyslog.Controls.Add(Me.txtsyslogserveripaddress)
        Me.panelsyslog.Controls.Add(Me.lblsyslogserveripaddress)
        Me.panelsyslog.Controls.Add(Me.lblsysloginfo)
        '
        'panelsnmpsyssummary
        '
        Me.panelsnmpsyssummary.Name = "panelsnmpsyssummary"
        Me.panelsnmpsyssummary.Controls.Add(Me.cbosnmpv3mode)
        Me.panelsnmpsyssummary.Controls.Add(Me.cbosnmpv2cmode)
        Me.panelsnmpsyssummary.Controls.Add(Me.cbosnmpv1mode)
        Me.panelsnmpsyssummary.Controls.Add(Me.txtsnmptrapportnum)
        Me.panelsnmpsyssummary.Controls.Add(Me.txtsnmpcontact)
        Me.panelsnmpsyssummary.Controls.Add(Me.txtsnmplocation)
        Me.panelsnmpsyssummary.Controls.Add(Me.txtsnmpname)
        Me.panelsnmpsyssummary.Controls.Add(Me.butsnmpapply)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpv3mode)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpv2cmode)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpv1mode)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmptrapportnum)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpportnum)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpsysobjectid)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpsysdescription)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpcontact)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmploc)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpname)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblsnmpsyssummary)
        Me.panelsnmpsyssummary.Controls.Add(Me.lblcontkeepaliveinterval)
        Me.panelsnmpsyssummary.Controls.Add(Me.chkmulticastmessaging)
        '
        'panelmediastream
        '
        Me.panelmediastream.Name = "panelmediastream"
        Me.panelmediastream.Controls.Add(Me.butmediastreamgeneral)
        Me.panelmediastream.Controls.Add(Me.txtsessionannnote)
        Me.panelmediastream.Controls.Add(Me.txtsessionannphone)
        Me.panelmediastream.Controls.Add(Me.txtsessionannemail)
        Me.panelmediastream.Controls.Add(Me.txtsessionannurl)
        Me.panelmediastream.Controls.Add(Me.lblsessionannnote)
        Me.panelmediastream.Controls.Add(Me.lblsessionannphone)
        Me.panelmediastream.Controls.Add(Me.lblsessionannemail)
        Me.panelmediastream.Controls.Add(Me.lblsessionannurl)
        Me.panelmediastream.Controls.Add(Me.chksessionannstate)
        Me.panelmediastream.Controls.Add(Me.lblsessionannstate)
        Me.panelmediastream.Controls.Add(Me.lblsessionmessage)
        Me.panelmediastream.Controls.Add(Me.chkmulticastdirectfeature)
        Me.panelmediastream.Controls.Add(Me.lblmulticastdirectfeature)
        Me.panelmediastream.Controls.Add(Me.lblmediastreamgeneral)
        '
        'panelpriorityorder
        '
        Me.panelpriorityorder.Name = "panelpriorityorder"
        Me.panelpriorityorder.Controls.Add(Me.lblpriorityorder1)
        Me.panelpriorityorder.Controls.Add(Me.butpriorityorderapply)
        Me.panelpriorityorder.Controls.Add(Me.butpriorityorder4)
        Me.panelpriorityorder.Controls.Add(Me.butpriorityorder3)
        Me.panelpriorityorder.Controls.Add(Me.butpriorityorder2)
        Me.panelpriorityorder.Controls.Add(Me.butpriorityorder1)
        Me.panelpriorityorder.Controls.Add(Me.lstpriorityorder2)
        Me.panelpriorityorder.Controls.Add(Me.lstpriorityorder1)
        Me.panelpriorityorder.Controls.Add(Me.blpriorityorderauthentication1)
        Me.panelpriorityorder.Controls.Add(Me.lblpriorityordernotused)
        Me.panelpriorityorder.Controls.Add(Me.lblpriorityorderauthentication)
        Me.panelpriorityorder.Controls.Add(Me.lblpriorityorder)
        '
        'paneleapgeneral
        '
        Me.paneleapgeneral.Name = "paneleapgeneral"
        Me.paneleapgeneral.Controls.Add(Me.butlocaleapgeneral1)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral9)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral8)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral6)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral5)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral4)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral3)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral2)
        Me.paneleapgeneral.Controls.Add(Me.txteapgeneral1)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral10)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral9)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral8)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral7)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral6)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral5)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral4)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral3)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral2)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral1)
        Me.paneleapgeneral.Controls.Add(Me.cboeapgeneral1)
        Me.paneleapgeneral.Controls.Add(Me.chkeapgeneral1)
        Me.paneleapgeneral.Controls.Add(Me.lbllocaleapgeneral11)
        '
        'panelappolicies
        '
        Me.panelappolicies.Name = "panelappolicies"
        Me.panelappolicies.Controls.Add(Me.lblappolicies11)
        Me.panelappolicies.Controls.Add(Me.butappolicysearch)
        Me.panelappolicies.Controls.Add(Me.txtappolicy1)
        Me.panelappolicies.Controls.Add(Me.lblappolicies10)
        Me.panelappolicies.Controls.Add(Me.lblappolicies9)
        Me.panelappolicies.Controls.Add(Me.lblappolicies8)
        Me.panelappolicies.Controls.Add(Me.chkappolicies5)
        Me.panelappolicies.Controls.Add(Me.chkappolicies4)
        Me.panelappolicies.Controls.Add(Me.chkappolicies3)
        Me.panelappolicies.Controls.Add(Me.chkappolicies2)
        Me.panelappolicies.Controls.Add(Me.chkappolicies1)
        Me.panelappolicies.Controls.Add(Me.lblappolicies7)
        Me.panelappolicies.Controls.Add(Me.lblappolicies6)
        Me.panelappolicies.Controls.Add(Me.lblappolicies5)
        Me.panelappolicies.Controls.Add(Me.lblappolicies4)
        Me.panelappolicies.Controls.Add(Me.lblappolicies3)
        Me.panelappolicies.Controls.Add(Me.lblappolicies2)
        Me.panelappolicies.Controls.Add(Me.butappolicyadd)
        Me.panelappolicies.Controls.Add(Me.butappolicyapply)
        Me.panelappolicies.Controls.Add(Me.lblappolicies1)
        Me.panelappolicies.Controls.Add(Me.lblappolicies12)
        '
        'panelwireless
        '
        Me.panelwireless.Name = "panelwireless"
        Me.panelwireless.Controls.Add(Me.lblwirelessglobalassignment)
        Me.panelwireless.Controls.Add(Me.lblwirelessgn)
        Me.panelwireless.Controls.Add(Me.lblwirelessan)
        Me.panelwireless.Controls.Add(Me.txtwirelesstimers)
        Me.panelwireless.Controls.Add(Me.lblwirelessentries)
        Me.panelwireless.Controls.Add(Me.dgwirelssallaps)
        Me.panelwireless.Controls.Add(Me.lblwirelessnumofaps)
        Me.panelwireless.Controls.Add(Me.lblwirelessclearfilter)
        Me.panelwireless.Controls.Add(Me.lblwirelesschangefilter)
        Me.panelwireless.Controls.Add(Me.lblwirelesscurfilter)
        Me.panelwireless.Controls.Add(Me.lblwirelessallaps)
        '
        'panelmonitormain
        '
        Me.panelmonitormain.Name = "panelmonitormain"
        Me.panelmonitormain.Controls.Add(Me.tblcontent)
        '
        'dgwlans
        '
        Me.dgwlans.AllowUserToAddRows = False
        Me.dgwlans.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgwlans.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.dgwlans.Name = "dgwlans"
        Me.dgwlans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgwlans.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Text = "WLANs"
        '
        'Panel1
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Controls.Add(Me.butgo)
        Me.Panel1.Controls.Add(Me.cbowlans)
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblcurfilter)
        '
        'butgo
        '
        Me.butgo.Location = New System.Drawing.Point(670, 5)
        Me.butgo.Name = "butgo"
        Me.butgo.Size = New System.Drawing.Size(90, 27)
        Me.butgo.Text = "Go"
        '
        'cbowlans
        '
        Me.cbowlans.Items.AddRange(New Object() {"Create New", "Disable Selected", "Enable Selected", "Remove Selected"})
        Me.cbowlans.Location = New System.Drawing.Point(480, 7)
        Me.cbowlans.Name = "cbowlans"
        Me.cbowlans.Size = New System.Drawing.Size(180, 22)
        Me.cbowlans.Text = "Create New"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(10, 10)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Text = "[Clear Filter]"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(110, 10)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Text = "[Change Filter]"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(230, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Current Filter:"
        '
        'lblcurfilter
        '
        Me.lblcurfilter.AutoSize = True
        Me.lblcurfilter.Location = New System.Drawing.Point(330, 10)
        Me.lblcurfilter.Name = "lblcurfilter"
        Me.lblcurfilter.Text = "None"
        '
        'tabwlan
        '
        Me.tabwlan.Name = "tabwlan"
        Me.tabwlan.Location = New System.Drawing.Point(6, 43)
        Me.tabwlan.Size = New System.Drawing.Size(700, 460)
        Me.tabwlan.Visible = False
        Me.tabwlan.Controls.Add(Me.TabPage1)
        Me.tabwlan.Controls.Add(Me.TabPage2)
        Me.tabwlan.Controls.Add(Me.TabPage3)
        Me.tabwlan.Controls.Add(Me.TabPage4)
        '
        'cbowlanid
        '
        Me.cbowlanid.Location = New System.Drawing.Point(160, 136)
        Me.cbowlanid.Name = "cbowlanid"
        Me.cbowlanid.Size = New System.Drawing.Size(180, 22)
        '
        'lblwlanid
        '
        Me.lblwlanid.AutoSize = True
        Me.lblwlanid.Location = New System.Drawing.Point(20, 139)
        Me.lblwlanid.Name = "lblwlanid"
        Me.lblwlanid.Text = "ID"
        '
        'txtwlanssid
        '
        Me.txtwlanssid.Location = New System.Drawing.Point(160, 108)
        Me.txtwlanssid.Name = "txtwlanssid"
        Me.txtwlanssid.Size = New System.Drawing.Size(180, 22)
        '
        'lblwlanssid
        '
        Me.lblwlanssid.AutoSize = True
        Me.lblwlanssid.Location = New System.Drawing.Point(20, 111)
        Me.lblwlanssid.Name = "lblwlanssid"
        Me.lblwlanssid.Text = "SSID"
        '
        'txtwlanprofname
        '
        Me.txtwlanprofname.Location = New System.Drawing.Point(160, 80)
        Me.txtwlanprofname.Name = "txtwlanprofname"
        Me.txtwlanprofname.Size = New System.Drawing.Size(180, 22)
        '
        'lblwlanprfname
        '
        Me.lblwlanprfname.AutoSize = True
        Me.lblwlanprfname.Location = New System.Drawing.Point(20, 83)
        Me.lblwlanprfname.Name = "lblwlanprfname"
        Me.lblwlanprfname.Text = "Profile Name"
        '
        'cbowlantype
        '
        Me.cbowlantype.Items.AddRange(New Object() {"WLAN"})
        Me.cbowlantype.Location = New System.Drawing.Point(160, 52)
        Me.cbowlantype.Name = "cbowlantype"
        Me.cbowlantype.Size = New System.Drawing.Size(180, 22)
        '
        'lblwlantype
        '
        Me.lblwlantype.AutoSize = True
        Me.lblwlantype.Location = New System.Drawing.Point(20, 55)
        Me.lblwlantype.Name = "lblwlantype"
        Me.lblwlantype.Text = "Type"
        '
        'butwlansapply
        '
        Me.butwlansapply.Location = New System.Drawing.Point(515, 12)
        Me.butwlansapply.Name = "butwlansapply"
        Me.butwlansapply.Size = New System.Drawing.Size(90, 27)
        Me.butwlansapply.Text = "Apply"
        '
        'butwlansback
        '
        Me.butwlansback.Location = New System.Drawing.Point(420, 12)
        Me.butwlansback.Name = "butwlansback"
        Me.butwlansback.Size = New System.Drawing.Size(90, 27)
        Me.butwlansback.Text = "< Back"
        '
        'lblwlannew
        '
        Me.lblwlannew.AutoSize = True
        Me.lblwlannew.Location = New System.Drawing.Point(20, 15)
        Me.lblwlannew.Name = "lblwlannew"
        Me.lblwlannew.Text = "WLANs > New"
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Controls.Add(Me.chkvlanfeature)
        Me.TabPage1.Controls.Add(Me.chkbroadcastssid)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.cbointerfacegroup)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.cboradiopolicy)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.chkwlanstatus)
        Me.TabPage1.Controls.Add(Me.lblssid)
        Me.TabPage1.Controls.Add(Me.lblwlantype1)
        Me.TabPage1.Controls.Add(Me.lblwlanprofname)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label19)
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Security"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.tabwlansecurity)
        '
        'TabPage3
        '
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "QoS"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Controls.Add(Me.chkapcac)
        Me.TabPage3.Controls.Add(Me.chkclientcac)
        Me.TabPage3.Controls.Add(Me.lblclientcac)
        Me.TabPage3.Controls.Add(Me.lblapcac)
        Me.TabPage3.Controls.Add(Me.cbowmmpolicy)
        Me.TabPage3.Controls.Add(Me.lblwmmpolicy)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.cboqos)
        Me.TabPage3.Controls.Add(Me.lblqos)
        '
        'TabPage4
        '
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Advanced"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Controls.Add(Me.panelwlansadvanced)
        '
        'chkvlanfeature
        '
        Me.chkvlanfeature.AutoSize = True
        Me.chkvlanfeature.Location = New System.Drawing.Point(200, 208)
        Me.chkvlanfeature.Name = "chkvlanfeature"
        Me.chkvlanfeature.Text = "Enabled"
        '
        'chkbroadcastssid
        '
        Me.chkbroadcastssid.AutoSize = True
        Me.chkbroadcastssid.Location = New System.Drawing.Point(200, 236)
        Me.chkbroadcastssid.Name = "chkbroadcastssid"
        Me.chkbroadcastssid.Text = "Enabled"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 237)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Broadcast SSID"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 209)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Multicast Vlan Feature"
        '
        'cbointerfacegroup
        '
        Me.cbointerfacegroup.Items.AddRange(New Object() {"Management"})
        Me.cbointerfacegroup.Location = New System.Drawing.Point(200, 178)
        Me.cbointerfacegroup.Name = "cbointerfacegroup"
        Me.cbointerfacegroup.Size = New System.Drawing.Size(180, 22)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 181)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Interface"
        '
        'cboradiopolicy
        '
        Me.cboradiopolicy.Items.AddRange(New Object() {"All", "802.11a only", "802.11b only", "802.11g only", "802.11b/g only", "802.11a/g only"})
        Me.cboradiopolicy.Location = New System.Drawing.Point(200, 150)
        Me.cboradiopolicy.Name = "cboradiopolicy"
        Me.cboradiopolicy.Size = New System.Drawing.Size(180, 22)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 153)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Radio Policy"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(200, 125)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "[WPA2][Auth(802.1X)]"
        '
        'chkwlanstatus
        '
        Me.chkwlanstatus.AutoSize = True
        Me.chkwlanstatus.Location = New System.Drawing.Point(200, 96)
        Me.chkwlanstatus.Name = "chkwlanstatus"
        Me.chkwlanstatus.Text = "Enabled"
        '
        'lblssid
        '
        Me.lblssid.AutoSize = True
        Me.lblssid.Location = New System.Drawing.Point(200, 69)
        Me.lblssid.Name = "lblssid"
        Me.lblssid.Text = ""
        '
        'lblwlantype1
        '
        Me.lblwlantype1.AutoSize = True
        Me.lblwlantype1.Location = New System.Drawing.Point(200, 41)
        Me.lblwlantype1.Name = "lblwlantype1"
        Me.lblwlantype1.Text = ""
        '
        'lblwlanprofname
        '
        Me.lblwlanprofname.AutoSize = True
        Me.lblwlanprofname.Location = New System.Drawing.Point(200, 13)
        Me.lblwlanprofname.Name = "lblwlanprofname"
        Me.lblwlanprofname.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 125)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Security Policies"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 97)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Status"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "SSID"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Type"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Profile Name"
        '
        'tabwlansecurity
        '
        Me.tabwlansecurity.Name = "tabwlansecurity"
        Me.tabwlansecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabwlansecurity.Controls.Add(Me.TabPage5)
        Me.tabwlansecurity.Controls.Add(Me.TabPage6)
        Me.tabwlansecurity.Controls.Add(Me.TabPage7)
        '
        'TabPage5
        '
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Layer 2"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabPage5.Controls.Add(Me.txtpskformat)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.cbopskformat)
        Me.TabPage5.Controls.Add(Me.cbolayer2security)
        Me.TabPage5.Controls.Add(Me.lblpskformat)
        Me.TabPage5.Controls.Add(Me.chkmacfiltering)
        Me.TabPage5.Controls.Add(Me.cboauthkeymgmt)
        Me.TabPage5.Controls.Add(Me.lblwpaparameters)
        Me.TabPage5.Controls.Add(Me.lblauthkeymgmt)
        Me.TabPage5.Controls.Add(Me.chkwpatkip)
        Me.TabPage5.Controls.Add(Me.lblwpapolicy)
        Me.TabPage5.Controls.Add(Me.chkwpaaes)
        Me.TabPage5.Controls.Add(Me.chkwpapolicy)
        Me.TabPage5.Controls.Add(Me.chkwpa2policy)
        Me.TabPage5.Controls.Add(Me.lblwpa2encryption)
        Me.TabPage5.Controls.Add(Me.lblwpa2policy)
        '
        'TabPage6
        '
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Layer 3"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabPage6.Controls.Add(Me.chkwebpolicy)
        Me.TabPage6.Controls.Add(Me.cbolayer3sec)
        Me.TabPage6.Controls.Add(Me.lbllayer3sec)
        Me.TabPage6.Controls.Add(Me.rdolayer3authentication)
        Me.TabPage6.Controls.Add(Me.chkoverrideglobalconfig)
        Me.TabPage6.Controls.Add(Me.lbloverrideglobalconfig)
        Me.TabPage6.Controls.Add(Me.cbopreauthacl)
        Me.TabPage6.Controls.Add(Me.lblpreauthacl)
        Me.TabPage6.Controls.Add(Me.rdosplashwebreq)
        Me.TabPage6.Controls.Add(Me.rdoconditionalwebreq)
        Me.TabPage6.Controls.Add(Me.rdolayer3passthrough)
        '
        'TabPage7
        '
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "AAA Servers"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TabPage7.Controls.Add(Me.lbllocaleap2)
        Me.TabPage7.Controls.Add(Me.chkradiusaccserver)
        Me.TabPage7.Controls.Add(Me.chkradiusauthserver)
        Me.TabPage7.Controls.Add(Me.cboldapserv3)
        Me.TabPage7.Controls.Add(Me.cboldapserv2)
        Me.TabPage7.Controls.Add(Me.cboldapserv1)
        Me.TabPage7.Controls.Add(Me.lblldapserver)
        Me.TabPage7.Controls.Add(Me.chklocaleap)
        Me.TabPage7.Controls.Add(Me.lbllocaleap1)
        Me.TabPage7.Controls.Add(Me.cboradiusaccserv3)
        Me.TabPage7.Controls.Add(Me.cboradiusauthserv3)
        Me.TabPage7.Controls.Add(Me.cboradiusaccserv2)
        Me.TabPage7.Controls.Add(Me.cboradiusauthserv2)
        Me.TabPage7.Controls.Add(Me.cboradiusaccserv1)
        Me.TabPage7.Controls.Add(Me.cboradiusauthserv1)
        Me.TabPage7.Controls.Add(Me.lblradiusservr3)
        Me.TabPage7.Controls.Add(Me.lblradiusservr2)
        Me.TabPage7.Controls.Add(Me.lblradiusservr1)
        Me.TabPage7.Controls.Add(Me.lblaccountserver)
        Me.TabPage7.Controls.Add(Me.lblauthserver)
        Me.TabPage7.Controls.Add(Me.chkradiusserverinterface)
        Me.TabPage7.Controls.Add(Me.lblradiusserverinterface)
        Me.TabPage7.Controls.Add(Me.lblradiusserver)
        Me.TabPage7.Controls.Add(Me.lblsecaaaserver)
        Me.TabPage7.Controls.Add(Me.cboeapprofname)
        Me.TabPage7.Controls.Add(Me.lblwlaneapprofname)
        '
        'txtpskformat
        '
        Me.txtpskformat.Location = New System.Drawing.Point(310, 178)
        Me.txtpskformat.Name = "txtpskformat"
        Me.txtpskformat.Size = New System.Drawing.Size(180, 22)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Layer 2 Security"
        '
        'cbopskformat
        '
        Me.cbopskformat.Items.AddRange(New Object() {"ASCII", "HEX"})
        Me.cbopskformat.Location = New System.Drawing.Point(200, 178)
        Me.cbopskformat.Name = "cbopskformat"
        Me.cbopskformat.Size = New System.Drawing.Size(100, 22)
        '
        'cbolayer2security
        '
        Me.cbolayer2security.Items.AddRange(New Object() {"None", "WPA+WPA2"})
        Me.cbolayer2security.Location = New System.Drawing.Point(200, 10)
        Me.cbolayer2security.Name = "cbolayer2security"
        Me.cbolayer2security.Size = New System.Drawing.Size(180, 22)
        '
        'lblpskformat
        '
        Me.lblpskformat.AutoSize = True
        Me.lblpskformat.Location = New System.Drawing.Point(12, 181)
        Me.lblpskformat.Name = "lblpskformat"
        Me.lblpskformat.Text = "PSK Format"
        '
        'chkmacfiltering
        '
        Me.chkmacfiltering.AutoSize = True
        Me.chkmacfiltering.Location = New System.Drawing.Point(400, 12)
        Me.chkmacfiltering.Name = "chkmacfiltering"
        Me.chkmacfiltering.Text = "MAC Filtering"
        '
        'cboauthkeymgmt
        '
        Me.cboauthkeymgmt.Items.AddRange(New Object() {"802.1X", "PSK", "CCKM", "802.1X+CCKM"})
        Me.cboauthkeymgmt.Location = New System.Drawing.Point(200, 150)
        Me.cboauthkeymgmt.Name = "cboauthkeymgmt"
        Me.cboauthkeymgmt.Size = New System.Drawing.Size(180, 22)
        '
        'lblwpaparameters
        '
        Me.lblwpaparameters.AutoSize = True
        Me.lblwpaparameters.Location = New System.Drawing.Point(12, 41)
        Me.lblwpaparameters.Name = "lblwpaparameters"
        Me.lblwpaparameters.Text = "WPA+WPA2 Parameters"
        '
        'lblauthkeymgmt
        '
        Me.lblauthkeymgmt.AutoSize = True
        Me.lblauthkeymgmt.Location = New System.Drawing.Point(12, 153)
        Me.lblauthkeymgmt.Name = "lblauthkeymgmt"
        Me.lblauthkeymgmt.Text = "Auth Key Mgmt"
        '
        'chkwpatkip
        '
        Me.chkwpatkip.AutoSize = True
        Me.chkwpatkip.Location = New System.Drawing.Point(270, 124)
        Me.chkwpatkip.Name = "chkwpatkip"
        Me.chkwpatkip.Text = "TKIP"
        '
        'lblwpapolicy
        '
        Me.lblwpapolicy.AutoSize = True
        Me.lblwpapolicy.Location = New System.Drawing.Point(12, 69)
        Me.lblwpapolicy.Name = "lblwpapolicy"
        Me.lblwpapolicy.Text = "WPA Policy"
        '
        'chkwpaaes
        '
        Me.chkwpaaes.AutoSize = True
        Me.chkwpaaes.Location = New System.Drawing.Point(200, 124)
        Me.chkwpaaes.Name = "chkwpaaes"
        Me.chkwpaaes.Text = "AES"
        '
        'chkwpapolicy
        '
        Me.chkwpapolicy.AutoSize = True
        Me.chkwpapolicy.Location = New System.Drawing.Point(200, 68)
        Me.chkwpapolicy.Name = "chkwpapolicy"
        Me.chkwpapolicy.Text = ""
        '
        'chkwpa2policy
        '
        Me.chkwpa2policy.AutoSize = True
        Me.chkwpa2policy.Location = New System.Drawing.Point(200, 96)
        Me.chkwpa2policy.Name = "chkwpa2policy"
        Me.chkwpa2policy.Text = ""
        '
        'lblwpa2encryption
        '
        Me.lblwpa2encryption.AutoSize = True
        Me.lblwpa2encryption.Location = New System.Drawing.Point(12, 125)
        Me.lblwpa2encryption.Name = "lblwpa2encryption"
        Me.lblwpa2encryption.Text = "WPA2 Encryption"
        '
        'lblwpa2policy
        '
        Me.lblwpa2policy.AutoSize = True
        Me.lblwpa2policy.Location = New System.Drawing.Point(12, 97)
        Me.lblwpa2policy.Name = "lblwpa2policy"
        Me.lblwpa2policy.Text = "WPA2 Policy"
        '
        'chkwebpolicy
        '
        Me.chkwebpolicy.AutoSize = True
        Me.chkwebpolicy.Location = New System.Drawing.Point(12, 40)
        Me.chkwebpolicy.Name = "chkwebpolicy"
        Me.chkwebpolicy.Text = "Web Policy"
        '
        'cbolayer3sec
        '
        Me.cbolayer3sec.Items.AddRange(New Object() {"None", "VPN Pass-Through"})
        Me.cbolayer3sec.Location = New System.Drawing.Point(200, 10)
        Me.cbolayer3sec.Name = "cbolayer3sec"
        Me.cbolayer3sec.Size = New System.Drawing.Size(180, 22)
        '
        'lbllayer3sec
        '
        Me.lbllayer3sec.AutoSize = True
        Me.lbllayer3sec.Location = New System.Drawing.Point(12, 13)
        Me.lbllayer3sec.Name = "lbllayer3sec"
        Me.lbllayer3sec.Text = "Layer 3 Security"
        '
        'rdolayer3authentication
        '
        Me.rdolayer3authentication.AutoSize = True
        Me.rdolayer3authentication.Location = New System.Drawing.Point(32, 68)
        Me.rdolayer3authentication.Name = "rdolayer3authentication"
        Me.rdolayer3authentication.Text = "Authentication"
        '
        'chkoverrideglobalconfig
        '
        Me.chkoverrideglobalconfig.AutoSize = True
        Me.chkoverrideglobalconfig.Location = New System.Drawing.Point(200, 208)
        Me.chkoverrideglobalconfig.Name = "chkoverrideglobalconfig"
        Me.chkoverrideglobalconfig.Text = "Enable"
        '
        'lbloverrideglobalconfig
        '
        Me.lbloverrideglobalconfig.AutoSize = True
        Me.lbloverrideglobalconfig.Location = New System.Drawing.Point(12, 209)
        Me.lbloverrideglobalconfig.Name = "lbloverrideglobalconfig"
        Me.lbloverrideglobalconfig.Text = "Over-ride Global Config"
        '
        'cbopreauthacl
        '
        Me.cbopreauthacl.Items.AddRange(New Object() {"none"})
        Me.cbopreauthacl.Location = New System.Drawing.Point(200, 178)
        Me.cbopreauthacl.Name = "cbopreauthacl"
        Me.cbopreauthacl.Size = New System.Drawing.Size(180, 22)
        '
        'lblpreauthacl
        '
        Me.lblpreauthacl.AutoSize = True
        Me.lblpreauthacl.Location = New System.Drawing.Point(12, 181)
        Me.lblpreauthacl.Name = "lblpreauthacl"
        Me.lblpreauthacl.Text = "Preauthentication ACL"
        '
        'rdosplashwebreq
        '
        Me.rdosplashwebreq.AutoSize = True
        Me.rdosplashwebreq.Location = New System.Drawing.Point(32, 152)
        Me.rdosplashwebreq.Name = "rdosplashwebreq"
        Me.rdosplashwebreq.Text = "Splash Page Web Redirect"
        '
        'rdoconditionalwebreq
        '
        Me.rdoconditionalwebreq.AutoSize = True
        Me.rdoconditionalwebreq.Location = New System.Drawing.Point(32, 124)
        Me.rdoconditionalwebreq.Name = "rdoconditionalwebreq"
        Me.rdoconditionalwebreq.Text = "Conditional Web Redirect"
        '
        'rdolayer3passthrough
        '
        Me.rdolayer3passthrough.AutoSize = True
        Me.rdolayer3passthrough.Location = New System.Drawing.Point(32, 96)
        Me.rdolayer3passthrough.Name = "rdolayer3passthrough"
        Me.rdolayer3passthrough.Text = "Passthrough"
        '
        'lbllocaleap2
        '
        Me.lbllocaleap2.AutoSize = True
        Me.lbllocaleap2.Location = New System.Drawing.Point(12, 237)
        Me.lbllocaleap2.Name = "lbllocaleap2"
        Me.lbllocaleap2.Text = "Local EAP"
        '
        'chkradiusaccserver
        '
        Me.chkradiusaccserver.AutoSize = True
        Me.chkradiusaccserver.Location = New System.Drawing.Point(430, 96)
        Me.chkradiusaccserver.Name = "chkradiusaccserver"
        Me.chkradiusaccserver.Text = "Enabled"
        '
        'chkradiusauthserver
        '
        Me.chkradiusauthserver.AutoSize = True
        Me.chkradiusauthserver.Location = New System.Drawing.Point(230, 96)
        Me.chkradiusauthserver.Name = "chkradiusauthserver"
        Me.chkradiusauthserver.Text = "Enabled"
        '
        'cboldapserv3
        '
        Me.cboldapserv3.Items.AddRange(New Object() {"None"})
        Me.cboldapserv3.Location = New System.Drawing.Point(490, 206)
        Me.cboldapserv3.Name = "cboldapserv3"
        Me.cboldapserv3.Size = New System.Drawing.Size(120, 22)
        '
        'cboldapserv2
        '
        Me.cboldapserv2.Items.AddRange(New Object() {"None"})
        Me.cboldapserv2.Location = New System.Drawing.Point(360, 206)
        Me.cboldapserv2.Name = "cboldapserv2"
        Me.cboldapserv2.Size = New System.Drawing.Size(120, 22)
        '
        'cboldapserv1
        '
        Me.cboldapserv1.Items.AddRange(New Object() {"None"})
        Me.cboldapserv1.Location = New System.Drawing.Point(230, 206)
        Me.cboldapserv1.Name = "cboldapserv1"
        Me.cboldapserv1.Size = New System.Drawing.Size(120, 22)
        '
        'lblldapserver
        '
        Me.lblldapserver.AutoSize = True
        Me.lblldapserver.Location = New System.Drawing.Point(12, 209)
        Me.lblldapserver.Name = "lblldapserver"
        Me.lblldapserver.Text = "LDAP Servers"
        '
        'chklocaleap
        '
        Me.chklocaleap.AutoSize = True
        Me.chklocaleap.Location = New System.Drawing.Point(230, 264)
        Me.chklocaleap.Name = "chklocaleap"
        Me.chklocaleap.Text = "Enabled"
        '
        'lbllocaleap1
        '
        Me.lbllocaleap1.AutoSize = True
        Me.lbllocaleap1.Location = New System.Drawing.Point(12, 265)
        Me.lbllocaleap1.Name = "lbllocaleap1"
        Me.lbllocaleap1.Text = "Local EAP Authentication"
        '
        'cboradiusaccserv3
        '
        Me.cboradiusaccserv3.Items.AddRange(New Object() {"None"})
        Me.cboradiusaccserv3.Location = New System.Drawing.Point(430, 178)
        Me.cboradiusaccserv3.Name = "cboradiusaccserv3"
        Me.cboradiusaccserv3.Size = New System.Drawing.Size(180, 22)
        '
        'cboradiusauthserv3
        '
        Me.cboradiusauthserv3.Items.AddRange(New Object() {"None"})
        Me.cboradiusauthserv3.Location = New System.Drawing.Point(230, 178)
        Me.cboradiusauthserv3.Name = "cboradiusauthserv3"
        Me.cboradiusauthserv3.Size = New System.Drawing.Size(180, 22)
        '
        'cboradiusaccserv2
        '
        Me.cboradiusaccserv2.Items.AddRange(New Object() {"None"})
        Me.cboradiusaccserv2.Location = New System.Drawing.Point(430, 150)
        Me.cboradiusaccserv2.Name = "cboradiusaccserv2"
        Me.cboradiusaccserv2.Size = New System.Drawing.Size(180, 22)
        '
        'cboradiusauthserv2
        '
        Me.cboradiusauthserv2.Items.AddRange(New Object() {"None"})
        Me.cboradiusauthserv2.Location = New System.Drawing.Point(230, 150)
        Me.cboradiusauthserv2.Name = "cboradiusauthserv2"
        Me.cboradiusauthserv2.Size = New System.Drawing.Size(180, 22)
        '
        'cboradiusaccserv1
        '
        Me.cboradiusaccserv1.Items.AddRange(New Object() {"None"})
        Me.cboradiusaccserv1.Location = New System.Drawing.Point(430, 122)
        Me.cboradiusaccserv1.Name = "cboradiusaccserv1"
        Me.cboradiusaccserv1.Size = New System.Drawing.Size(180, 22)
        '
        'cboradiusauthserv1
        '
        Me.cboradiusauthserv1.Items.AddRange(New Object() {"None"})
        Me.cboradiusauthserv1.Location = New System.Drawing.Point(230, 122)
        Me.cboradiusauthserv1.Name = "cboradiusauthserv1"
        Me.cboradiusauthserv1.Size = New System.Drawing.Size(180, 22)
        '
        'lblradiusservr3
        '
        Me.lblradiusservr3.AutoSize = True
        Me.lblradiusservr3.Location = New System.Drawing.Point(12, 181)
        Me.lblradiusservr3.Name = "lblradiusservr3"
        Me.lblradiusservr3.Text = "Server 3"
        '
        'lblradiusservr2
        '
        Me.lblradiusservr2.AutoSize = True
        Me.lblradiusservr2.Location = New System.Drawing.Point(12, 153)
        Me.lblradiusservr2.Name = "lblradiusservr2"
        Me.lblradiusservr2.Text = "Server 2"
        '
        'lblradiusservr1
        '
        Me.lblradiusservr1.AutoSize = True
        Me.lblradiusservr1.Location = New System.Drawing.Point(12, 125)
        Me.lblradiusservr1.Name = "lblradiusservr1"
        Me.lblradiusservr1.Text = "Server 1"
        '
        'lblaccountserver
        '
        Me.lblaccountserver.AutoSize = True
        Me.lblaccountserver.Location = New System.Drawing.Point(430, 69)
        Me.lblaccountserver.Name = "lblaccountserver"
        Me.lblaccountserver.Text = "Accounting Servers"
        '
        'lblauthserver
        '
        Me.lblauthserver.AutoSize = True
        Me.lblauthserver.Location = New System.Drawing.Point(230, 69)
        Me.lblauthserver.Name = "lblauthserver"
        Me.lblauthserver.Text = "Authentication Servers"
        '
        'chkradiusserverinterface
        '
        Me.chkradiusserverinterface.AutoSize = True
        Me.chkradiusserverinterface.Location = New System.Drawing.Point(230, 40)
        Me.chkradiusserverinterface.Name = "chkradiusserverinterface"
        Me.chkradiusserverinterface.Text = "Enabled"
        '
        'lblradiusserverinterface
        '
        Me.lblradiusserverinterface.AutoSize = True
        Me.lblradiusserverinterface.Location = New System.Drawing.Point(12, 41)
        Me.lblradiusserverinterface.Name = "lblradiusserverinterface"
        Me.lblradiusserverinterface.Text = "Radius Server Overwrite interface"
        '
        'lblradiusserver
        '
        Me.lblradiusserver.AutoSize = True
        Me.lblradiusserver.Location = New System.Drawing.Point(12, 97)
        Me.lblradiusserver.Name = "lblradiusserver"
        Me.lblradiusserver.Text = "Radius Servers"
        '
        'lblsecaaaserver
        '
        Me.lblsecaaaserver.AutoSize = True
        Me.lblsecaaaserver.Location = New System.Drawing.Point(12, 13)
        Me.lblsecaaaserver.Name = "lblsecaaaserver"
        Me.lblsecaaaserver.Text = "Select AAA servers below to override use of default servers on this WLAN"
        '
        'cboeapprofname
        '
        Me.cboeapprofname.Location = New System.Drawing.Point(230, 290)
        Me.cboeapprofname.Name = "cboeapprofname"
        Me.cboeapprofname.Size = New System.Drawing.Size(180, 22)
        Me.cboeapprofname.Enabled = False
        '
        'lblwlaneapprofname
        '
        Me.lblwlaneapprofname.AutoSize = True
        Me.lblwlaneapprofname.Location = New System.Drawing.Point(12, 293)
        Me.lblwlaneapprofname.Name = "lblwlaneapprofname"
        Me.lblwlaneapprofname.Text = "EAP Profile Name"
        '
        'chkapcac
        '
        Me.chkapcac.AutoSize = True
        Me.chkapcac.Location = New System.Drawing.Point(200, 96)
        Me.chkapcac.Name = "chkapcac"
        Me.chkapcac.Text = "Enabled"
        '
        'chkclientcac
        '
        Me.chkclientcac.AutoSize = True
        Me.chkclientcac.Location = New System.Drawing.Point(200, 124)
        Me.chkclientcac.Name = "chkclientcac"
        Me.chkclientcac.Text = "Enabled"
        '
        'lblclientcac
        '
        Me.lblclientcac.AutoSize = True
        Me.lblclientcac.Location = New System.Drawing.Point(12, 125)
        Me.lblclientcac.Name = "lblclientcac"
        Me.lblclientcac.Text = "7920 Client CAC"
        '
        'lblapcac
        '
        Me.lblapcac.AutoSize = True
        Me.lblapcac.Location = New System.Drawing.Point(12, 97)
        Me.lblapcac.Name = "lblapcac"
        Me.lblapcac.Text = "7920 AP CAC"
        '
        'cbowmmpolicy
        '
        Me.cbowmmpolicy.Items.AddRange(New Object() {"Allowed", "Disabled", "Required"})
        Me.cbowmmpolicy.Location = New System.Drawing.Point(200, 66)
        Me.cbowmmpolicy.Name = "cbowmmpolicy"
        Me.cbowmmpolicy.Size = New System.Drawing.Size(180, 22)
        '
        'lblwmmpolicy
        '
        Me.lblwmmpolicy.AutoSize = True
        Me.lblwmmpolicy.Location = New System.Drawing.Point(12, 69)
        Me.lblwmmpolicy.Name = "lblwmmpolicy"
        Me.lblwmmpolicy.Text = "WMM Policy"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "WMM"
        '
        'cboqos
        '
        Me.cboqos.Items.AddRange(New Object() {"Silver (best effort)", "Gold (video)", "Platinum (voice)", "Bronze (background)"})
        Me.cboqos.Location = New System.Drawing.Point(200, 10)
        Me.cboqos.Name = "cboqos"
        Me.cboqos.Size = New System.Drawing.Size(180, 22)
        '
        'lblqos
        '
        Me.lblqos.AutoSize = True
        Me.lblqos.Location = New System.Drawing.Point(12, 13)
        Me.lblqos.Name = "lblqos"
        Me.lblqos.Text = "Quality of Service (QoS)"
        '
        'panelwlansadvanced
        '
        Me.panelwlansadvanced.Name = "panelwlansadvanced"
        Me.panelwlansadvanced.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelwlansadvanced.AutoScroll = True
        Me.panelwlansadvanced.Controls.Add(Me.Label36)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox8)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox1)
        Me.panelwlansadvanced.Controls.Add(Me.Label37)
        Me.panelwlansadvanced.Controls.Add(Me.Label38)
        Me.panelwlansadvanced.Controls.Add(Me.txtwlanmaxallowedclients)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox2)
        Me.panelwlansadvanced.Controls.Add(Me.Label39)
        Me.panelwlansadvanced.Controls.Add(Me.lblwlanensessiontimeout)
        Me.panelwlansadvanced.Controls.Add(Me.Label41)
        Me.panelwlansadvanced.Controls.Add(Me.txtwlanensessiontimeout)
        Me.panelwlansadvanced.Controls.Add(Me.TextBox8)
        Me.panelwlansadvanced.Controls.Add(Me.chkwlanensessiontimeout)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox7)
        Me.panelwlansadvanced.Controls.Add(Me.lblwlanensessiontimeoutsec)
        Me.panelwlansadvanced.Controls.Add(Me.Label43)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox4)
        Me.panelwlansadvanced.Controls.Add(Me.ComboBox2)
        Me.panelwlansadvanced.Controls.Add(Me.Label44)
        Me.panelwlansadvanced.Controls.Add(Me.Label45)
        Me.panelwlansadvanced.Controls.Add(Me.Label46)
        Me.panelwlansadvanced.Controls.Add(Me.ComboBox1)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox5)
        Me.panelwlansadvanced.Controls.Add(Me.Label47)
        Me.panelwlansadvanced.Controls.Add(Me.CheckBox6)
        Me.panelwlansadvanced.Controls.Add(Me.Label48)
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Allow AAA Override"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(200, 12)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "Enabled"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(200, 40)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Enabled"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 41)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Coverage Hole Detection"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 237)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Maximum Allowed Clients"
        '
        'txtwlanmaxallowedclients
        '
        Me.txtwlanmaxallowedclients.Location = New System.Drawing.Point(200, 234)
        Me.txtwlanmaxallowedclients.Name = "txtwlanmaxallowedclients"
        Me.txtwlanmaxallowedclients.Size = New System.Drawing.Size(70, 22)
        Me.txtwlanmaxallowedclients.Text = "0"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(200, 96)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Enabled"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 97)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Aironet IE"
        '
        'lblwlanensessiontimeout
        '
        Me.lblwlanensessiontimeout.AutoSize = True
        Me.lblwlanensessiontimeout.Location = New System.Drawing.Point(12, 69)
        Me.lblwlanensessiontimeout.Name = "lblwlanensessiontimeout"
        Me.lblwlanensessiontimeout.Text = "Enable Session Timeout"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 125)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Diagnostic Channel"
        '
        'txtwlanensessiontimeout
        '
        Me.txtwlanensessiontimeout.Location = New System.Drawing.Point(430, 66)
        Me.txtwlanensessiontimeout.Name = "txtwlanensessiontimeout"
        Me.txtwlanensessiontimeout.Size = New System.Drawing.Size(70, 22)
        Me.txtwlanensessiontimeout.Visible = False
        Me.txtwlanensessiontimeout.Text = "0"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(430, 206)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(70, 22)
        '
        'chkwlanensessiontimeout
        '
        Me.chkwlanensessiontimeout.AutoSize = True
        Me.chkwlanensessiontimeout.Location = New System.Drawing.Point(200, 68)
        Me.chkwlanensessiontimeout.Name = "chkwlanensessiontimeout"
        Me.chkwlanensessiontimeout.Text = ""
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(200, 208)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "Enabled"
        '
        'lblwlanensessiontimeoutsec
        '
        Me.lblwlanensessiontimeoutsec.AutoSize = True
        Me.lblwlanensessiontimeoutsec.Location = New System.Drawing.Point(290, 69)
        Me.lblwlanensessiontimeoutsec.Name = "lblwlanensessiontimeoutsec"
        Me.lblwlanensessiontimeoutsec.Visible = False
        Me.lblwlanensessiontimeoutsec.Text = "Session Timeout (secs)"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(12, 209)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Client Exclusion"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(200, 124)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "Enabled"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(200, 150)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(180, 22)
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 153)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Override Interface ACL"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 181)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "P2P Blocking Action"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(290, 209)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Timeout Value (secs)"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(200, 178)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 22)
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(200, 264)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "Enabled"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(12, 265)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Static IP Tunneling"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(200, 292)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "Enabled"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(12, 293)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "DHCP Addr. Assignment"
        '
        'panelinterfaceedit
        '
        Me.panelinterfaceedit.Location = New System.Drawing.Point(20, 55)
        Me.panelinterfaceedit.Name = "panelinterfaceedit"
        Me.panelinterfaceedit.Size = New System.Drawing.Size(660, 420)
        Me.panelinterfaceedit.Visible = False
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditmacaddr)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditiname)
        Me.panelinterfaceedit.Controls.Add(Me.txtsecdhcpserver)
        Me.panelinterfaceedit.Controls.Add(Me.txtprimarydhcpserver)
        Me.panelinterfaceedit.Controls.Add(Me.cbointeditaclname)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditaclname)
        Me.panelinterfaceedit.Controls.Add(Me.lblsecdhcpserver)
        Me.panelinterfaceedit.Controls.Add(Me.lblprimarydhcpserver)
        Me.panelinterfaceedit.Controls.Add(Me.txtinteditgateway)
        Me.panelinterfaceedit.Controls.Add(Me.txtinteditnetmask)
        Me.panelinterfaceedit.Controls.Add(Me.txtinteditipadd)
        Me.panelinterfaceedit.Controls.Add(Me.txtinteditvlanid)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditgateway)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditnetmask)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditipadd)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditvlanid)
        Me.panelinterfaceedit.Controls.Add(Me.txtinteditportnum)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditportnum)
        Me.panelinterfaceedit.Controls.Add(Me.txtquarantinevlanid)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditquantinevlanid)
        Me.panelinterfaceedit.Controls.Add(Me.chkquarantine)
        Me.panelinterfaceedit.Controls.Add(Me.lblquarantine)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditmacadd)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditintname)
        Me.panelinterfaceedit.Controls.Add(Me.lblacllist)
        Me.panelinterfaceedit.Controls.Add(Me.lbldhcpinfo)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditintadd)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditphyinfo)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditconfiguration)
        Me.panelinterfaceedit.Controls.Add(Me.lblinteditgeninfo)
        '
        'butcontrollerapply
        '
        Me.butcontrollerapply.Location = New System.Drawing.Point(515, 12)
        Me.butcontrollerapply.Name = "butcontrollerapply"
        Me.butcontrollerapply.Size = New System.Drawing.Size(90, 27)
        Me.butcontrollerapply.Text = "Apply"
        '
        'ButcontrollerBack
        '
        Me.ButcontrollerBack.Location = New System.Drawing.Point(420, 12)
        Me.ButcontrollerBack.Name = "ButcontrollerBack"
        Me.ButcontrollerBack.Size = New System.Drawing.Size(90, 27)
        Me.ButcontrollerBack.Text = "New"
        '
        'dgcontrollerinterface
        '
        Me.dgcontrollerinterface.AllowUserToAddRows = False
        Me.dgcontrollerinterface.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgcontrollerinterface.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.dgcontrollerinterface.Location = New System.Drawing.Point(20, 48)
        Me.dgcontrollerinterface.Name = "dgcontrollerinterface"
        Me.dgcontrollerinterface.Size = New System.Drawing.Size(640, 150)
        '
        'lblcontrollergeneral
        '
        Me.lblcontrollergeneral.AutoSize = True
        Me.lblcontrollergeneral.Location = New System.Drawing.Point(20, 15)
        Me.lblcontrollergeneral.Name = "lblcontrollergeneral"
        Me.lblcontrollergeneral.Text = "General"
        '
        'txtwebauthproxyredport
        '
        Me.txtwebauthproxyredport.Location = New System.Drawing.Point(220, 472)
        Me.txtwebauthproxyredport.Name = "txtwebauthproxyredport"
        Me.txtwebauthproxyredport.Size = New System.Drawing.Size(180, 22)
        '
        'lblinttempalarm1
        '
        Me.lblinttempalarm1.AutoSize = True
        Me.lblinttempalarm1.Location = New System.Drawing.Point(220, 419)
        Me.lblinttempalarm1.Name = "lblinttempalarm1"
        Me.lblinttempalarm1.Text = "0 to 65 C"
        '
        'lblcommercial
        '
        Me.lblcommercial.AutoSize = True
        Me.lblcommercial.Location = New System.Drawing.Point(220, 391)
        Me.lblcommercial.Name = "lblcommercial"
        Me.lblcommercial.Text = "Commercial (0 to 40 C)"
        '
        'txtarptimeout
        '
        Me.txtarptimeout.Location = New System.Drawing.Point(220, 332)
        Me.txtarptimeout.Name = "txtarptimeout"
        Me.txtarptimeout.Size = New System.Drawing.Size(180, 22)
        '
        'txtuseridletimeout
        '
        Me.txtuseridletimeout.Location = New System.Drawing.Point(220, 304)
        Me.txtuseridletimeout.Name = "txtuseridletimeout"
        Me.txtuseridletimeout.Size = New System.Drawing.Size(180, 22)
        '
        'txtrfgroupname
        '
        Me.txtrfgroupname.Location = New System.Drawing.Point(220, 276)
        Me.txtrfgroupname.Name = "txtrfgroupname"
        Me.txtrfgroupname.Size = New System.Drawing.Size(180, 22)
        '
        'txtdefmobdomname
        '
        Me.txtdefmobdomname.Location = New System.Drawing.Point(220, 248)
        Me.txtdefmobdomname.Name = "txtdefmobdomname"
        Me.txtdefmobdomname.Size = New System.Drawing.Size(180, 22)
        '
        'lblwebauthproxyredport
        '
        Me.lblwebauthproxyredport.AutoSize = True
        Me.lblwebauthproxyredport.Location = New System.Drawing.Point(20, 475)
        Me.lblwebauthproxyredport.Name = "lblwebauthproxyredport"
        Me.lblwebauthproxyredport.Text = "WebAuth Proxy Redirection Port"
        '
        'lblwebauthproxyredmode
        '
        Me.lblwebauthproxyredmode.AutoSize = True
        Me.lblwebauthproxyredmode.Location = New System.Drawing.Point(20, 447)
        Me.lblwebauthproxyredmode.Name = "lblwebauthproxyredmode"
        Me.lblwebauthproxyredmode.Text = "WebAuth Proxy Redirection Mode"
        '
        'lblinttempalarm
        '
        Me.lblinttempalarm.AutoSize = True
        Me.lblinttempalarm.Location = New System.Drawing.Point(20, 419)
        Me.lblinttempalarm.Name = "lblinttempalarm"
        Me.lblinttempalarm.Text = "Internal Temp Alarm Limits"
        '
        'lblopenv
        '
        Me.lblopenv.AutoSize = True
        Me.lblopenv.Location = New System.Drawing.Point(20, 391)
        Me.lblopenv.Name = "lblopenv"
        Me.lblopenv.Text = "Operating Environment"
        '
        'lblwebradiusauthentication
        '
        Me.lblwebradiusauthentication.AutoSize = True
        Me.lblwebradiusauthentication.Location = New System.Drawing.Point(20, 363)
        Me.lblwebradiusauthentication.Name = "lblwebradiusauthentication"
        Me.lblwebradiusauthentication.Text = "Web Radius Authentication"
        '
        'lblarptimeout
        '
        Me.lblarptimeout.AutoSize = True
        Me.lblarptimeout.Location = New System.Drawing.Point(20, 335)
        Me.lblarptimeout.Name = "lblarptimeout"
        Me.lblarptimeout.Text = "ARP Timeout (seconds)"
        '
        'lbluserideltimeout
        '
        Me.lbluserideltimeout.AutoSize = True
        Me.lbluserideltimeout.Location = New System.Drawing.Point(20, 307)
        Me.lbluserideltimeout.Name = "lbluserideltimeout"
        Me.lbluserideltimeout.Text = "User Idle Timeout (seconds)"
        '
        'lblrfgroupname
        '
        Me.lblrfgroupname.AutoSize = True
        Me.lblrfgroupname.Location = New System.Drawing.Point(20, 279)
        Me.lblrfgroupname.Name = "lblrfgroupname"
        Me.lblrfgroupname.Text = "RF-Network Name"
        '
        'lbldefmobilitydomname
        '
        Me.lbldefmobilitydomname.AutoSize = True
        Me.lbldefmobilitydomname.Location = New System.Drawing.Point(20, 251)
        Me.lbldefmobilitydomname.Name = "lbldefmobilitydomname"
        Me.lbldefmobilitydomname.Text = "Default Mobility Domain Name"
        '
        'lblfastssidchange
        '
        Me.lblfastssidchange.AutoSize = True
        Me.lblfastssidchange.Location = New System.Drawing.Point(20, 223)
        Me.lblfastssidchange.Name = "lblfastssidchange"
        Me.lblfastssidchange.Text = "Fast SSID change"
        '
        'cbowebauthproxyredmode
        '
        Me.cbowebauthproxyredmode.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cbowebauthproxyredmode.Location = New System.Drawing.Point(220, 444)
        Me.cbowebauthproxyredmode.Name = "cbowebauthproxyredmode"
        Me.cbowebauthproxyredmode.Size = New System.Drawing.Size(180, 22)
        '
        'cbowebradiusauth
        '
        Me.cbowebradiusauth.Items.AddRange(New Object() {"PAP", "CHAP", "MD5-CHAP"})
        Me.cbowebradiusauth.Location = New System.Drawing.Point(220, 360)
        Me.cbowebradiusauth.Name = "cbowebradiusauth"
        Me.cbowebradiusauth.Size = New System.Drawing.Size(180, 22)
        '
        'cbofastssidchange
        '
        Me.cbofastssidchange.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cbofastssidchange.Location = New System.Drawing.Point(220, 220)
        Me.cbofastssidchange.Name = "cbofastssidchange"
        Me.cbofastssidchange.Size = New System.Drawing.Size(180, 22)
        '
        'cboapfallback
        '
        Me.cboapfallback.Items.AddRange(New Object() {"Enabled", "Disabled"})
        Me.cboapfallback.Location = New System.Drawing.Point(220, 192)
        Me.cboapfallback.Name = "cboapfallback"
        Me.cboapfallback.Size = New System.Drawing.Size(180, 22)
        '
        'lblapfallback
        '
        Me.lblapfallback.AutoSize = True
        Me.lblapfallback.Location = New System.Drawing.Point(20, 195)
        Me.lblapfallback.Name = "lblapfallback"
        Me.lblapfallback.Text = "AP Fallback"
        '
        'lblapmulticastgroupadd
        '
        Me.lblapmulticastgroupadd.AutoSize = True
        Me.lblapmulticastgroupadd.Location = New System.Drawing.Point(20, 167)
        Me.lblapmulticastgroupadd.Name = "lblapmulticastgroupadd"
        Me.lblapmulticastgroupadd.Text = "Multicast Group Address"
        '
        'txtapmulticastmode
        '
        Me.txtapmulticastmode.Location = New System.Drawing.Point(220, 164)
        Me.txtapmulticastmode.Name = "txtapmulticastmode"
        Me.txtapmulticastmode.Size = New System.Drawing.Size(180, 22)
        '
        'cboapmulticastmode
        '
        Me.cboapmulticastmode.Items.AddRange(New Object() {"Unicast", "Multicast"})
        Me.cboapmulticastmode.Location = New System.Drawing.Point(220, 136)
        Me.cboapmulticastmode.Name = "cboapmulticastmode"
        Me.cboapmulticastmode.Size = New System.Drawing.Size(180, 22)
        '
        'lblmulticastmode
        '
        Me.lblmulticastmode.AutoSize = True
        Me.lblmulticastmode.Location = New System.Drawing.Point(20, 139)
        Me.lblmulticastmode.Name = "lblmulticastmode"
        Me.lblmulticastmode.Text = "AP Multicast Mode"
        '
        'cbobroadcastforwarding
        '
        Me.cbobroadcastforwarding.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cbobroadcastforwarding.Location = New System.Drawing.Point(220, 108)
        Me.cbobroadcastforwarding.Name = "cbobroadcastforwarding"
        Me.cbobroadcastforwarding.Size = New System.Drawing.Size(180, 22)
        '
        'lblcontrollerbroadcast
        '
        Me.lblcontrollerbroadcast.AutoSize = True
        Me.lblcontrollerbroadcast.Location = New System.Drawing.Point(20, 111)
        Me.lblcontrollerbroadcast.Name = "lblcontrollerbroadcast"
        Me.lblcontrollerbroadcast.Text = "Broadcast Forwarding"
        '
        'cboflowcontrolmode
        '
        Me.cboflowcontrolmode.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cboflowcontrolmode.Location = New System.Drawing.Point(220, 80)
        Me.cboflowcontrolmode.Name = "cboflowcontrolmode"
        Me.cboflowcontrolmode.Size = New System.Drawing.Size(180, 22)
        '
        'lblflowcontrolmode
        '
        Me.lblflowcontrolmode.AutoSize = True
        Me.lblflowcontrolmode.Location = New System.Drawing.Point(20, 83)
        Me.lblflowcontrolmode.Name = "lblflowcontrolmode"
        Me.lblflowcontrolmode.Text = "802.3x Flow Control Mode"
        '
        'txtcontrollernmae
        '
        Me.txtcontrollernmae.Location = New System.Drawing.Point(220, 52)
        Me.txtcontrollernmae.Name = "txtcontrollernmae"
        Me.txtcontrollernmae.Size = New System.Drawing.Size(180, 22)
        '
        'lblcontrollername
        '
        Me.lblcontrollername.AutoSize = True
        Me.lblcontrollername.Location = New System.Drawing.Point(20, 55)
        Me.lblcontrollername.Name = "lblcontrollername"
        Me.lblcontrollername.Text = "Name"
        '
        'lblinteditmacaddr
        '
        Me.lblinteditmacaddr.AutoSize = True
        Me.lblinteditmacaddr.Location = New System.Drawing.Point(180, 57)
        Me.lblinteditmacaddr.Name = "lblinteditmacaddr"
        Me.lblinteditmacaddr.Text = ""
        '
        'lblinteditiname
        '
        Me.lblinteditiname.AutoSize = True
        Me.lblinteditiname.Location = New System.Drawing.Point(180, 30)
        Me.lblinteditiname.Name = "lblinteditiname"
        Me.lblinteditiname.Text = ""
        '
        'txtsecdhcpserver
        '
        Me.txtsecdhcpserver.Location = New System.Drawing.Point(180, 405)
        Me.txtsecdhcpserver.Name = "txtsecdhcpserver"
        Me.txtsecdhcpserver.Size = New System.Drawing.Size(180, 22)
        '
        'txtprimarydhcpserver
        '
        Me.txtprimarydhcpserver.Location = New System.Drawing.Point(180, 378)
        Me.txtprimarydhcpserver.Name = "txtprimarydhcpserver"
        Me.txtprimarydhcpserver.Size = New System.Drawing.Size(180, 22)
        '
        'cbointeditaclname
        '
        Me.cbointeditaclname.Items.AddRange(New Object() {"none"})
        Me.cbointeditaclname.Location = New System.Drawing.Point(180, 459)
        Me.cbointeditaclname.Name = "cbointeditaclname"
        Me.cbointeditaclname.Size = New System.Drawing.Size(180, 22)
        '
        'lblinteditaclname
        '
        Me.lblinteditaclname.AutoSize = True
        Me.lblinteditaclname.Location = New System.Drawing.Point(0, 462)
        Me.lblinteditaclname.Name = "lblinteditaclname"
        Me.lblinteditaclname.Text = "ACL Name"
        '
        'lblsecdhcpserver
        '
        Me.lblsecdhcpserver.AutoSize = True
        Me.lblsecdhcpserver.Location = New System.Drawing.Point(0, 408)
        Me.lblsecdhcpserver.Name = "lblsecdhcpserver"
        Me.lblsecdhcpserver.Text = "Secondary DHCP Server"
        '
        'lblprimarydhcpserver
        '
        Me.lblprimarydhcpserver.AutoSize = True
        Me.lblprimarydhcpserver.Location = New System.Drawing.Point(0, 381)
        Me.lblprimarydhcpserver.Name = "lblprimarydhcpserver"
        Me.lblprimarydhcpserver.Text = "Primary DHCP Server"
        '
        'txtinteditgateway
        '
        Me.txtinteditgateway.Location = New System.Drawing.Point(180, 324)
        Me.txtinteditgateway.Name = "txtinteditgateway"
        Me.txtinteditgateway.Size = New System.Drawing.Size(180, 22)
        '
        'txtinteditnetmask
        '
        Me.txtinteditnetmask.Location = New System.Drawing.Point(180, 297)
        Me.txtinteditnetmask.Name = "txtinteditnetmask"
        Me.txtinteditnetmask.Size = New System.Drawing.Size(180, 22)
        '
        'txtinteditipadd
        '
        Me.txtinteditipadd.Location = New System.Drawing.Point(180, 270)
        Me.txtinteditipadd.Name = "txtinteditipadd"
        Me.txtinteditipadd.Size = New System.Drawing.Size(180, 22)
        '
        'txtinteditvlanid
        '
        Me.txtinteditvlanid.Location = New System.Drawing.Point(180, 243)
        Me.txtinteditvlanid.Name = "txtinteditvlanid"
        Me.txtinteditvlanid.Size = New System.Drawing.Size(180, 22)
        '
        'lblinteditgateway
        '
        Me.lblinteditgateway.AutoSize = True
        Me.lblinteditgateway.Location = New System.Drawing.Point(0, 327)
        Me.lblinteditgateway.Name = "lblinteditgateway"
        Me.lblinteditgateway.Text = "Gateway"
        '
        'lblinteditnetmask
        '
        Me.lblinteditnetmask.AutoSize = True
        Me.lblinteditnetmask.Location = New System.Drawing.Point(0, 300)
        Me.lblinteditnetmask.Name = "lblinteditnetmask"
        Me.lblinteditnetmask.Text = "Netmask"
        '
        'lblinteditipadd
        '
        Me.lblinteditipadd.AutoSize = True
        Me.lblinteditipadd.Location = New System.Drawing.Point(0, 273)
        Me.lblinteditipadd.Name = "lblinteditipadd"
        Me.lblinteditipadd.Text = "IP Address"
        '
        'lblinteditvlanid
        '
        Me.lblinteditvlanid.AutoSize = True
        Me.lblinteditvlanid.Location = New System.Drawing.Point(0, 246)
        Me.lblinteditvlanid.Name = "lblinteditvlanid"
        Me.lblinteditvlanid.Text = "VLAN Identifier"
        '
        'txtinteditportnum
        '
        Me.txtinteditportnum.Location = New System.Drawing.Point(180, 189)
        Me.txtinteditportnum.Name = "txtinteditportnum"
        Me.txtinteditportnum.Size = New System.Drawing.Size(180, 22)
        '
        'lblinteditportnum
        '
        Me.lblinteditportnum.AutoSize = True
        Me.lblinteditportnum.Location = New System.Drawing.Point(0, 192)
        Me.lblinteditportnum.Name = "lblinteditportnum"
        Me.lblinteditportnum.Text = "Port Number"
        '
        'txtquarantinevlanid
        '
        Me.txtquarantinevlanid.Location = New System.Drawing.Point(180, 135)
        Me.txtquarantinevlanid.Name = "txtquarantinevlanid"
        Me.txtquarantinevlanid.Size = New System.Drawing.Size(180, 22)
        '
        'lblinteditquantinevlanid
        '
        Me.lblinteditquantinevlanid.AutoSize = True
        Me.lblinteditquantinevlanid.Location = New System.Drawing.Point(0, 138)
        Me.lblinteditquantinevlanid.Name = "lblinteditquantinevlanid"
        Me.lblinteditquantinevlanid.Text = "Quarantine Vlan Id"
        '
        'chkquarantine
        '
        Me.chkquarantine.AutoSize = True
        Me.chkquarantine.Location = New System.Drawing.Point(180, 110)
        Me.chkquarantine.Name = "chkquarantine"
        Me.chkquarantine.Text = ""
        '
        'lblquarantine
        '
        Me.lblquarantine.AutoSize = True
        Me.lblquarantine.Location = New System.Drawing.Point(0, 111)
        Me.lblquarantine.Name = "lblquarantine"
        Me.lblquarantine.Text = "Quarantine"
        '
        'lblinteditmacadd
        '
        Me.lblinteditmacadd.AutoSize = True
        Me.lblinteditmacadd.Location = New System.Drawing.Point(0, 57)
        Me.lblinteditmacadd.Name = "lblinteditmacadd"
        Me.lblinteditmacadd.Text = "MAC Address"
        '
        'lblinteditintname
        '
        Me.lblinteditintname.AutoSize = True
        Me.lblinteditintname.Location = New System.Drawing.Point(0, 30)
        Me.lblinteditintname.Name = "lblinteditintname"
        Me.lblinteditintname.Text = "Interface Name"
        '
        'lblacllist
        '
        Me.lblacllist.AutoSize = True
        Me.lblacllist.Location = New System.Drawing.Point(0, 435)
        Me.lblacllist.Name = "lblacllist"
        Me.lblacllist.Text = "Access Control List"
        '
        'lbldhcpinfo
        '
        Me.lbldhcpinfo.AutoSize = True
        Me.lbldhcpinfo.Location = New System.Drawing.Point(0, 354)
        Me.lbldhcpinfo.Name = "lbldhcpinfo"
        Me.lbldhcpinfo.Text = "DHCP Information"
        '
        'lblinteditintadd
        '
        Me.lblinteditintadd.AutoSize = True
        Me.lblinteditintadd.Location = New System.Drawing.Point(0, 219)
        Me.lblinteditintadd.Name = "lblinteditintadd"
        Me.lblinteditintadd.Text = "Interface Address"
        '
        'lblinteditphyinfo
        '
        Me.lblinteditphyinfo.AutoSize = True
        Me.lblinteditphyinfo.Location = New System.Drawing.Point(0, 165)
        Me.lblinteditphyinfo.Name = "lblinteditphyinfo"
        Me.lblinteditphyinfo.Text = "Physical Information"
        '
        'lblinteditconfiguration
        '
        Me.lblinteditconfiguration.AutoSize = True
        Me.lblinteditconfiguration.Location = New System.Drawing.Point(0, 84)
        Me.lblinteditconfiguration.Name = "lblinteditconfiguration"
        Me.lblinteditconfiguration.Text = "Configuration"
        '
        'lblinteditgeninfo
        '
        Me.lblinteditgeninfo.AutoSize = True
        Me.lblinteditgeninfo.Location = New System.Drawing.Point(0, 3)
        Me.lblinteditgeninfo.Name = "lblinteditgeninfo"
        Me.lblinteditgeninfo.Text = "General Information"
        '
        'txtsecmaxdatabaseentries
        '
        Me.txtsecmaxdatabaseentries.Location = New System.Drawing.Point(310, 50)
        Me.txtsecmaxdatabaseentries.Name = "txtsecmaxdatabaseentries"
        Me.txtsecmaxdatabaseentries.Size = New System.Drawing.Size(60, 22)
        Me.txtsecmaxdatabaseentries.Text = "2048"
        '
        'lblnoofentries
        '
        Me.lblnoofentries.AutoSize = True
        Me.lblnoofentries.Location = New System.Drawing.Point(310, 190)
        Me.lblnoofentries.Name = "lblnoofentries"
        Me.lblnoofentries.Text = "0"
        '
        'lblseccurmax
        '
        Me.lblseccurmax.AutoSize = True
        Me.lblseccurmax.Location = New System.Drawing.Point(380, 53)
        Me.lblseccurmax.Name = "lblseccurmax"
        '
        'lblnumofentries
        '
        Me.lblnumofentries.AutoSize = True
        Me.lblnumofentries.Location = New System.Drawing.Point(20, 190)
        Me.lblnumofentries.Name = "lblnumofentries"
        Me.lblnumofentries.Text = "Number of entries, already used"
        '
        'lblsecmax
        '
        Me.lblsecmax.AutoSize = True
        Me.lblsecmax.Location = New System.Drawing.Point(20, 53)
        Me.lblsecmax.Name = "lblsecmax"
        '
        'lblsecgeneral
        '
        Me.lblsecgeneral.AutoSize = True
        Me.lblsecgeneral.Location = New System.Drawing.Point(20, 15)
        Me.lblsecgeneral.Name = "lblsecgeneral"
        '
        'butqosreset
        '
        Me.butqosreset.Location = New System.Drawing.Point(750, 10)
        Me.butqosreset.Name = "butqosreset"
        Me.butqosreset.Size = New System.Drawing.Size(130, 27)
        Me.butqosreset.Text = "Reset to defaults"
        '
        'butqosapply
        '
        Me.butqosapply.Location = New System.Drawing.Point(655, 10)
        Me.butqosapply.Name = "butqosapply"
        Me.butqosapply.Size = New System.Drawing.Size(90, 27)
        Me.butqosapply.Text = "Apply"
        '
        'butqosback
        '
        Me.butqosback.Location = New System.Drawing.Point(560, 10)
        Me.butqosback.Name = "butqosback"
        Me.butqosback.Size = New System.Drawing.Size(90, 27)
        Me.butqosback.Text = "< Back"
        '
        'cboqosprotocol
        '
        Me.cboqosprotocol.Items.AddRange(New Object() {"None", "802.1p"})
        Me.cboqosprotocol.Location = New System.Drawing.Point(145, 106)
        Me.cboqosprotocol.Name = "cboqosprotocol"
        Me.cboqosprotocol.Size = New System.Drawing.Size(120, 22)
        '
        'txtqosprofdescription
        '
        Me.txtqosprofdescription.Location = New System.Drawing.Point(145, 78)
        Me.txtqosprofdescription.Name = "txtqosprofdescription"
        Me.txtqosprofdescription.Size = New System.Drawing.Size(250, 22)
        '
        'lblqosprotocol
        '
        Me.lblqosprotocol.AutoSize = True
        Me.lblqosprotocol.Location = New System.Drawing.Point(20, 106)
        Me.lblqosprotocol.Name = "lblqosprotocol"
        Me.lblqosprotocol.Text = "Protocol Type"
        '
        'lblqosdescp
        '
        Me.lblqosdescp.AutoSize = True
        Me.lblqosdescp.Location = New System.Drawing.Point(20, 78)
        Me.lblqosdescp.Name = "lblqosdescp"
        Me.lblqosdescp.Text = "Description"
        '
        'lblqosprofilename
        '
        Me.lblqosprofilename.AutoSize = True
        Me.lblqosprofilename.Location = New System.Drawing.Point(145, 50)
        Me.lblqosprofilename.Name = "lblqosprofilename"
        Me.lblqosprofilename.Text = ""
        '
        'lblqosprofname
        '
        Me.lblqosprofname.AutoSize = True
        Me.lblqosprofname.Location = New System.Drawing.Point(20, 50)
        Me.lblqosprofname.Name = "lblqosprofname"
        Me.lblqosprofname.Text = "QoS Profile Name"
        '
        'lblqosprofileedit
        '
        Me.lblqosprofileedit.AutoSize = True
        Me.lblqosprofileedit.Location = New System.Drawing.Point(20, 15)
        Me.lblqosprofileedit.Name = "lblqosprofileedit"
        Me.lblqosprofileedit.Text = "QoS Profiles"
        '
        'dgqosprofile
        '
        Me.dgqosprofile.AllowUserToAddRows = False
        Me.dgqosprofile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgqosprofile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.dgqosprofile.Location = New System.Drawing.Point(20, 50)
        Me.dgqosprofile.Name = "dgqosprofile"
        Me.dgqosprofile.Size = New System.Drawing.Size(640, 150)
        '
        'lblwirelessglobalassignment
        '
        Me.lblwirelessglobalassignment.AutoSize = True
        Me.lblwirelessglobalassignment.Location = New System.Drawing.Point(11, 180)
        Me.lblwirelessglobalassignment.Name = "lblwirelessglobalassignment"
        Me.lblwirelessglobalassignment.Text = "* global assignment"
        '
        'lblwirelessgn
        '
        Me.lblwirelessgn.AutoSize = True
        Me.lblwirelessgn.Location = New System.Drawing.Point(11, 116)
        Me.lblwirelessgn.Name = "lblwirelessgn"
        '
        'lblwirelessan
        '
        Me.lblwirelessan.AutoSize = True
        Me.lblwirelessan.Location = New System.Drawing.Point(11, 116)
        Me.lblwirelessan.Name = "lblwirelessan"
        '
        'txtwirelesstimers
        '
        Me.txtwirelesstimers.Location = New System.Drawing.Point(315, 47)
        Me.txtwirelesstimers.Name = "txtwirelesstimers"
        Me.txtwirelesstimers.Size = New System.Drawing.Size(80, 22)
        '
        'lblwirelessentries
        '
        Me.lblwirelessentries.AutoSize = True
        Me.lblwirelessentries.Location = New System.Drawing.Point(480, 50)
        Me.lblwirelessentries.Name = "lblwirelessentries"
        Me.lblwirelessentries.Text = "Entries 0 - 0 of 0"
        '
        'dgwirelssallaps
        '
        Me.dgwirelssallaps.AllowUserToAddRows = False
        Me.dgwirelssallaps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgwirelssallaps.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.dgwirelssallaps.Location = New System.Drawing.Point(20, 104)
        Me.dgwirelssallaps.Name = "dgwirelssallaps"
        Me.dgwirelssallaps.RowHeadersVisible = False
        Me.dgwirelssallaps.Size = New System.Drawing.Size(1010, 150)
        '
        'lblwirelessnumofaps
        '
        Me.lblwirelessnumofaps.AutoSize = True
        Me.lblwirelessnumofaps.Location = New System.Drawing.Point(20, 78)
        Me.lblwirelessnumofaps.Name = "lblwirelessnumofaps"
        Me.lblwirelessnumofaps.Text = "Number of APs 0"
        '
        'lblwirelessclearfilter
        '
        Me.lblwirelessclearfilter.AutoSize = True
        Me.lblwirelessclearfilter.Location = New System.Drawing.Point(360, 50)
        Me.lblwirelessclearfilter.Name = "lblwirelessclearfilter"
        Me.lblwirelessclearfilter.Text = "[Clear Filter]"
        '
        'lblwirelesschangefilter
        '
        Me.lblwirelesschangefilter.AutoSize = True
        Me.lblwirelesschangefilter.Location = New System.Drawing.Point(250, 50)
        Me.lblwirelesschangefilter.Name = "lblwirelesschangefilter"
        Me.lblwirelesschangefilter.Text = "[Change Filter]"
        '
        'lblwirelesscurfilter
        '
        Me.lblwirelesscurfilter.AutoSize = True
        Me.lblwirelesscurfilter.Location = New System.Drawing.Point(20, 50)
        Me.lblwirelesscurfilter.Name = "lblwirelesscurfilter"
        '
        'lblwirelessallaps
        '
        Me.lblwirelessallaps.AutoSize = True
        Me.lblwirelessallaps.Location = New System.Drawing.Point(20, 15)
        Me.lblwirelessallaps.Name = "lblwirelessallaps"
        '
        'cbocommandtransfermode
        '
        Me.cbocommandtransfermode.Location = New System.Drawing.Point(184, 104)
        Me.cbocommandtransfermode.Name = "cbocommandtransfermode"
        Me.cbocommandtransfermode.Size = New System.Drawing.Size(120, 22)
        '
        'cbocommandfiletype
        '
        Me.cbocommandfiletype.Location = New System.Drawing.Point(184, 60)
        Me.cbocommandfiletype.Name = "cbocommandfiletype"
        Me.cbocommandfiletype.Size = New System.Drawing.Size(250, 22)
        '
        'txtcommandfilename
        '
        Me.txtcommandfilename.Location = New System.Drawing.Point(184, 300)
        Me.txtcommandfilename.Name = "txtcommandfilename"
        Me.txtcommandfilename.Size = New System.Drawing.Size(150, 22)
        '
        'txtcommandfilepath
        '
        Me.txtcommandfilepath.Location = New System.Drawing.Point(184, 270)
        Me.txtcommandfilepath.Name = "txtcommandfilepath"
        Me.txtcommandfilepath.Size = New System.Drawing.Size(150, 22)
        '
        'txtcommandtimeout
        '
        Me.txtcommandtimeout.Location = New System.Drawing.Point(184, 237)
        Me.txtcommandtimeout.Name = "txtcommandtimeout"
        Me.txtcommandtimeout.Size = New System.Drawing.Size(150, 22)
        '
        'txtcommandmaxretries
        '
        Me.txtcommandmaxretries.Location = New System.Drawing.Point(184, 204)
        Me.txtcommandmaxretries.Name = "txtcommandmaxretries"
        Me.txtcommandmaxretries.Size = New System.Drawing.Size(150, 22)
        '
        'txtcommandipaddress
        '
        Me.txtcommandipaddress.Location = New System.Drawing.Point(184, 172)
        Me.txtcommandipaddress.Name = "txtcommandipaddress"
        Me.txtcommandipaddress.Size = New System.Drawing.Size(150, 22)
        '
        'lblcommfilename
        '
        Me.lblcommfilename.AutoSize = True
        Me.lblcommfilename.Location = New System.Drawing.Point(37, 300)
        Me.lblcommfilename.Name = "lblcommfilename"
        Me.lblcommfilename.Text = "File Name"
        '
        'lblcommfilepath
        '
        Me.lblcommfilepath.AutoSize = True
        Me.lblcommfilepath.Location = New System.Drawing.Point(37, 270)
        Me.lblcommfilepath.Name = "lblcommfilepath"
        Me.lblcommfilepath.Text = "File Path"
        '
        'lblcommtimeout
        '
        Me.lblcommtimeout.AutoSize = True
        Me.lblcommtimeout.Location = New System.Drawing.Point(37, 239)
        Me.lblcommtimeout.Name = "lblcommtimeout"
        Me.lblcommtimeout.Text = "Timeout (seconds)"
        '
        'lblcommmaxretries
        '
        Me.lblcommmaxretries.AutoSize = True
        Me.lblcommmaxretries.Location = New System.Drawing.Point(37, 207)
        Me.lblcommmaxretries.Name = "lblcommmaxretries"
        '
        'lblcommipaddr
        '
        Me.lblcommipaddr.AutoSize = True
        Me.lblcommipaddr.Location = New System.Drawing.Point(37, 175)
        Me.lblcommipaddr.Name = "lblcommipaddr"
        '
        'lblcommserverdetails
        '
        Me.lblcommserverdetails.AutoSize = True
        Me.lblcommserverdetails.Location = New System.Drawing.Point(37, 145)
        Me.lblcommserverdetails.Name = "lblcommserverdetails"
        '
        'lblcommtransmode
        '
        Me.lblcommtransmode.AutoSize = True
        Me.lblcommtransmode.Location = New System.Drawing.Point(37, 107)
        Me.lblcommtransmode.Name = "lblcommtransmode"
        '
        'lblcommfiletype
        '
        Me.lblcommfiletype.AutoSize = True
        Me.lblcommfiletype.Location = New System.Drawing.Point(37, 63)
        Me.lblcommfiletype.Name = "lblcommfiletype"
        '
        'lblcommandstext
        '
        Me.lblcommandstext.AutoSize = True
        Me.lblcommandstext.Location = New System.Drawing.Point(20, 25)
        Me.lblcommandstext.Name = "lblcommandstext"
        Me.lblcommandstext.Text = "Download File to Controller"
        '
        'butcommanddownload
        '
        Me.butcommanddownload.Location = New System.Drawing.Point(588, 21)
        Me.butcommanddownload.Name = "butcommanddownload"
        Me.butcommanddownload.Size = New System.Drawing.Size(86, 29)
        '
        'butcommandclear
        '
        Me.butcommandclear.Location = New System.Drawing.Point(495, 21)
        Me.butcommandclear.Name = "butcommandclear"
        Me.butcommandclear.Size = New System.Drawing.Size(86, 29)
        '
        'butradiusapply
        '
        Me.butradiusapply.Location = New System.Drawing.Point(610, 12)
        Me.butradiusapply.Name = "butradiusapply"
        Me.butradiusapply.Size = New System.Drawing.Size(90, 27)
        Me.butradiusapply.Text = "Apply"
        '
        'butradiusnew
        '
        Me.butradiusnew.Location = New System.Drawing.Point(515, 12)
        Me.butradiusnew.Name = "butradiusnew"
        Me.butradiusnew.Size = New System.Drawing.Size(90, 27)
        Me.butradiusnew.Text = "New"
        '
        'butradiusback
        '
        Me.butradiusback.Location = New System.Drawing.Point(420, 12)
        Me.butradiusback.Name = "butradiusback"
        Me.butradiusback.Size = New System.Drawing.Size(90, 27)
        Me.butradiusback.Text = "Back"
        '
        'lblstationidtype1
        '
        Me.lblstationidtype1.AutoSize = True
        Me.lblstationidtype1.Location = New System.Drawing.Point(345, 71)
        Me.lblstationidtype1.Name = "lblstationidtype1"
        '
        'panelradiusauthentication
        '
        Me.panelradiusauthentication.Location = New System.Drawing.Point(20, 38)
        Me.panelradiusauthentication.Name = "panelradiusauthentication"
        Me.panelradiusauthentication.Size = New System.Drawing.Size(660, 420)
        Me.panelradiusauthentication.Visible = False
        Me.panelradiusauthentication.Controls.Add(Me.lblserverind)
        Me.panelradiusauthentication.Controls.Add(Me.lblservertimeoutseconds)
        Me.panelradiusauthentication.Controls.Add(Me.txtservertimeout)
        Me.panelradiusauthentication.Controls.Add(Me.cboserverrfcsupport)
        Me.panelradiusauthentication.Controls.Add(Me.cboserverstatus)
        Me.panelradiusauthentication.Controls.Add(Me.chkipsec)
        Me.panelradiusauthentication.Controls.Add(Me.chkmanagement)
        Me.panelradiusauthentication.Controls.Add(Me.chknetworkuser)
        Me.panelradiusauthentication.Controls.Add(Me.lblipsec)
        Me.panelradiusauthentication.Controls.Add(Me.lblradiusmanagement)
        Me.panelradiusauthentication.Controls.Add(Me.lblnetworkuser)
        Me.panelradiusauthentication.Controls.Add(Me.lblservertimeout)
        Me.panelradiusauthentication.Controls.Add(Me.lblsupportedrfc)
        Me.panelradiusauthentication.Controls.Add(Me.lblradiusserverstatus)
        Me.panelradiusauthentication.Controls.Add(Me.txtportnum)
        Me.panelradiusauthentication.Controls.Add(Me.lblportnum)
        Me.panelradiusauthentication.Controls.Add(Me.lblkeywrap2)
        Me.panelradiusauthentication.Controls.Add(Me.chkkeywrap1)
        Me.panelradiusauthentication.Controls.Add(Me.lblkeywrap1)
        Me.panelradiusauthentication.Controls.Add(Me.txtconfirmsharedsecret)
        Me.panelradiusauthentication.Controls.Add(Me.lblconfirmsharedsecret)
        Me.panelradiusauthentication.Controls.Add(Me.txtsharedsecret)
        Me.panelradiusauthentication.Controls.Add(Me.cbosharedsecretformat)
        Me.panelradiusauthentication.Controls.Add(Me.lblsharedsecret)
        Me.panelradiusauthentication.Controls.Add(Me.lblsharedsecretformat)
        Me.panelradiusauthentication.Controls.Add(Me.txtserveripadd)
        Me.panelradiusauthentication.Controls.Add(Me.lblserveripadd)
        Me.panelradiusauthentication.Controls.Add(Me.cboserverindex)
        Me.panelradiusauthentication.Controls.Add(Me.lblserverindex)
        Me.panelradiusauthentication.Controls.Add(Me.lbluserobjecttype)
        Me.panelradiusauthentication.Controls.Add(Me.txtuserobjecttype)
        '
        'cbomacdelimeter
        '
        Me.cbomacdelimeter.Items.AddRange(New Object() {"Colon", "Hyphen", "Single Hyphen", "No Delimiter"})
        Me.cbomacdelimeter.Location = New System.Drawing.Point(155, 156)
        Me.cbomacdelimeter.Name = "cbomacdelimeter"
        Me.cbomacdelimeter.Size = New System.Drawing.Size(180, 22)
        '
        'lblmacdelimeter
        '
        Me.lblmacdelimeter.AutoSize = True
        Me.lblmacdelimeter.Location = New System.Drawing.Point(26, 161)
        Me.lblmacdelimeter.Name = "lblmacdelimeter"
        Me.lblmacdelimeter.Text = "MAC Delimiter"
        '
        'lblaeskeywrap1
        '
        Me.lblaeskeywrap1.AutoSize = True
        Me.lblaeskeywrap1.Location = New System.Drawing.Point(26, 132)
        Me.lblaeskeywrap1.Name = "lblaeskeywrap1"
        Me.lblaeskeywrap1.Text = "(Designed for FIPS customers and requires a key wrap compliant RADIUS server)"
        '
        'chkaeskeywrap
        '
        Me.chkaeskeywrap.AutoSize = True
        Me.chkaeskeywrap.Location = New System.Drawing.Point(155, 110)
        Me.chkaeskeywrap.Name = "chkaeskeywrap"
        Me.chkaeskeywrap.Text = ""
        '
        'lblaeskeywrap
        '
        Me.lblaeskeywrap.AutoSize = True
        Me.lblaeskeywrap.Location = New System.Drawing.Point(26, 109)
        Me.lblaeskeywrap.Name = "lblaeskeywrap"
        Me.lblaeskeywrap.Text = "Use AES Key Wrap"
        '
        'cbostationidtype
        '
        Me.cbostationidtype.Items.AddRange(New Object() {"IP Address", "System MAC Address", "AP MAC Address"})
        Me.cbostationidtype.Location = New System.Drawing.Point(155, 68)
        Me.cbostationidtype.Name = "cbostationidtype"
        Me.cbostationidtype.Size = New System.Drawing.Size(180, 22)
        '
        'lblstationidtype
        '
        Me.lblstationidtype.AutoSize = True
        Me.lblstationidtype.Location = New System.Drawing.Point(26, 71)
        Me.lblstationidtype.Name = "lblstationidtype"
        Me.lblstationidtype.Text = "Call Station ID Type"
        '
        'dgradiusserver
        '
        Me.dgradiusserver.AllowUserToAddRows = False
        Me.dgradiusserver.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgradiusserver.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewLinkColumn1, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.dgradiusserver.Location = New System.Drawing.Point(26, 195)
        Me.dgradiusserver.Name = "dgradiusserver"
        Me.dgradiusserver.RowHeadersVisible = False
        Me.dgradiusserver.Size = New System.Drawing.Size(540, 96)
        '
        'lblradiusdescription
        '
        Me.lblradiusdescription.AutoSize = True
        Me.lblradiusdescription.Location = New System.Drawing.Point(20, 15)
        Me.lblradiusdescription.Name = "lblradiusdescription"
        Me.lblradiusdescription.Text = "RADIUS Authentication Servers"
        '
        'dgldap
        '
        Me.dgldap.AllowUserToAddRows = False
        Me.dgldap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgldap.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLinkColumn4, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24})
        Me.dgldap.Location = New System.Drawing.Point(20, 53)
        Me.dgldap.Name = "dgldap"
        Me.dgldap.RowHeadersVisible = False
        Me.dgldap.Size = New System.Drawing.Size(371, 132)
        '
        'dgradiusacc
        '
        Me.dgradiusacc.AllowUserToAddRows = False
        Me.dgradiusacc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgradiusacc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn7, Me.DataGridViewLinkColumn5, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27})
        Me.dgradiusacc.Location = New System.Drawing.Point(26, 109)
        Me.dgradiusacc.Name = "dgradiusacc"
        Me.dgradiusacc.RowHeadersVisible = False
        Me.dgradiusacc.Size = New System.Drawing.Size(540, 96)
        '
        'lblserverind
        '
        Me.lblserverind.AutoSize = True
        Me.lblserverind.Location = New System.Drawing.Point(158, 15)
        Me.lblserverind.Name = "lblserverind"
        Me.lblserverind.Text = ""
        '
        'lblservertimeoutseconds
        '
        Me.lblservertimeoutseconds.AutoSize = True
        Me.lblservertimeoutseconds.Location = New System.Drawing.Point(243, 300)
        Me.lblservertimeoutseconds.Name = "lblservertimeoutseconds"
        Me.lblservertimeoutseconds.Text = "seconds"
        '
        'txtservertimeout
        '
        Me.txtservertimeout.Location = New System.Drawing.Point(160, 293)
        Me.txtservertimeout.Name = "txtservertimeout"
        Me.txtservertimeout.Size = New System.Drawing.Size(75, 23)
        '
        'cboserverrfcsupport
        '
        Me.cboserverrfcsupport.Items.AddRange(New Object() {"Enabled", "Disabled"})
        Me.cboserverrfcsupport.Location = New System.Drawing.Point(160, 264)
        Me.cboserverrfcsupport.Name = "cboserverrfcsupport"
        Me.cboserverrfcsupport.Size = New System.Drawing.Size(180, 22)
        '
        'cboserverstatus
        '
        Me.cboserverstatus.Items.AddRange(New Object() {"Enabled", "Disabled"})
        Me.cboserverstatus.Location = New System.Drawing.Point(160, 233)
        Me.cboserverstatus.Name = "cboserverstatus"
        Me.cboserverstatus.Size = New System.Drawing.Size(180, 22)
        '
        'chkipsec
        '
        Me.chkipsec.AutoSize = True
        Me.chkipsec.Location = New System.Drawing.Point(160, 371)
        Me.chkipsec.Name = "chkipsec"
        Me.chkipsec.Text = "Enable"
        '
        'chkmanagement
        '
        Me.chkmanagement.AutoSize = True
        Me.chkmanagement.Location = New System.Drawing.Point(160, 346)
        Me.chkmanagement.Name = "chkmanagement"
        Me.chkmanagement.Text = "Enable"
        '
        'chknetworkuser
        '
        Me.chknetworkuser.AutoSize = True
        Me.chknetworkuser.Location = New System.Drawing.Point(160, 321)
        Me.chknetworkuser.Name = "chknetworkuser"
        Me.chknetworkuser.Text = "Enable"
        '
        'lblipsec
        '
        Me.lblipsec.AutoSize = True
        Me.lblipsec.Location = New System.Drawing.Point(12, 375)
        Me.lblipsec.Name = "lblipsec"
        Me.lblipsec.Text = "IPSec"
        '
        'lblradiusmanagement
        '
        Me.lblradiusmanagement.AutoSize = True
        Me.lblradiusmanagement.Location = New System.Drawing.Point(12, 347)
        Me.lblradiusmanagement.Name = "lblradiusmanagement"
        Me.lblradiusmanagement.Text = "Management"
        '
        'lblnetworkuser
        '
        Me.lblnetworkuser.AutoSize = True
        Me.lblnetworkuser.Location = New System.Drawing.Point(12, 322)
        Me.lblnetworkuser.Name = "lblnetworkuser"
        Me.lblnetworkuser.Text = "Network User"
        '
        'lblservertimeout
        '
        Me.lblservertimeout.AutoSize = True
        Me.lblservertimeout.Location = New System.Drawing.Point(12, 300)
        Me.lblservertimeout.Name = "lblservertimeout"
        Me.lblservertimeout.Text = "Server Timeout"
        '
        'lblsupportedrfc
        '
        Me.lblsupportedrfc.AutoSize = True
        Me.lblsupportedrfc.Location = New System.Drawing.Point(12, 272)
        Me.lblsupportedrfc.Name = "lblsupportedrfc"
        Me.lblsupportedrfc.Text = "Support for RFC 3576"
        '
        'lblradiusserverstatus
        '
        Me.lblradiusserverstatus.AutoSize = True
        Me.lblradiusserverstatus.Location = New System.Drawing.Point(12, 241)
        Me.lblradiusserverstatus.Name = "lblradiusserverstatus"
        Me.lblradiusserverstatus.Text = "Server Status"
        '
        'txtportnum
        '
        Me.txtportnum.Location = New System.Drawing.Point(160, 205)
        Me.txtportnum.Name = "txtportnum"
        Me.txtportnum.Size = New System.Drawing.Size(180, 22)
        '
        'lblportnum
        '
        Me.lblportnum.AutoSize = True
        Me.lblportnum.Location = New System.Drawing.Point(12, 212)
        Me.lblportnum.Name = "lblportnum"
        Me.lblportnum.Text = "Port Number"
        '
        'lblkeywrap2
        '
        Me.lblkeywrap2.AutoSize = True
        Me.lblkeywrap2.Location = New System.Drawing.Point(181, 160)
        Me.lblkeywrap2.Name = "lblkeywrap2"
        Me.lblkeywrap2.Text = "(Designed for FIPS customers and requires a key wrap compliant RADIUS server)"
        '
        'chkkeywrap1
        '
        Me.chkkeywrap1.AutoSize = True
        Me.chkkeywrap1.Location = New System.Drawing.Point(160, 165)
        Me.chkkeywrap1.Name = "chkkeywrap1"
        Me.chkkeywrap1.Text = ""
        '
        'lblkeywrap1
        '
        Me.lblkeywrap1.AutoSize = True
        Me.lblkeywrap1.Location = New System.Drawing.Point(12, 160)
        Me.lblkeywrap1.Name = "lblkeywrap1"
        Me.lblkeywrap1.Text = "Key Wrap"
        '
        'txtconfirmsharedsecret
        '
        Me.txtconfirmsharedsecret.Location = New System.Drawing.Point(160, 128)
        Me.txtconfirmsharedsecret.Name = "txtconfirmsharedsecret"
        Me.txtconfirmsharedsecret.Size = New System.Drawing.Size(180, 22)
        '
        'lblconfirmsharedsecret
        '
        Me.lblconfirmsharedsecret.AutoSize = True
        Me.lblconfirmsharedsecret.Location = New System.Drawing.Point(12, 128)
        Me.lblconfirmsharedsecret.Name = "lblconfirmsharedsecret"
        Me.lblconfirmsharedsecret.Text = "Confirm Shared Secret"
        '
        'txtsharedsecret
        '
        Me.txtsharedsecret.Location = New System.Drawing.Point(160, 100)
        Me.txtsharedsecret.Name = "txtsharedsecret"
        Me.txtsharedsecret.Size = New System.Drawing.Size(180, 22)
        '
        'cbosharedsecretformat
        '
        Me.cbosharedsecretformat.Items.AddRange(New Object() {"ASCII", "Hex"})
        Me.cbosharedsecretformat.Location = New System.Drawing.Point(160, 71)
        Me.cbosharedsecretformat.Name = "cbosharedsecretformat"
        Me.cbosharedsecretformat.Size = New System.Drawing.Size(136, 23)
        '
        'lblsharedsecret
        '
        Me.lblsharedsecret.AutoSize = True
        Me.lblsharedsecret.Location = New System.Drawing.Point(12, 103)
        Me.lblsharedsecret.Name = "lblsharedsecret"
        Me.lblsharedsecret.Text = "Shared Secret"
        '
        'lblsharedsecretformat
        '
        Me.lblsharedsecretformat.AutoSize = True
        Me.lblsharedsecretformat.Location = New System.Drawing.Point(12, 74)
        Me.lblsharedsecretformat.Name = "lblsharedsecretformat"
        Me.lblsharedsecretformat.Text = "Shared Secret Format"
        '
        'txtserveripadd
        '
        Me.txtserveripadd.Location = New System.Drawing.Point(158, 41)
        Me.txtserveripadd.Name = "txtserveripadd"
        Me.txtserveripadd.Size = New System.Drawing.Size(180, 22)
        '
        'lblserveripadd
        '
        Me.lblserveripadd.AutoSize = True
        Me.lblserveripadd.Location = New System.Drawing.Point(12, 41)
        Me.lblserveripadd.Name = "lblserveripadd"
        Me.lblserveripadd.Text = "Server IP Address"
        '
        'cboserverindex
        '
        Me.cboserverindex.Location = New System.Drawing.Point(158, 12)
        Me.cboserverindex.Name = "cboserverindex"
        Me.cboserverindex.Size = New System.Drawing.Size(180, 22)
        '
        'lblserverindex
        '
        Me.lblserverindex.AutoSize = True
        Me.lblserverindex.Location = New System.Drawing.Point(12, 15)
        Me.lblserverindex.Name = "lblserverindex"
        Me.lblserverindex.Text = "Server Index (Priority)"
        '
        'lbluserobjecttype
        '
        Me.lbluserobjecttype.AutoSize = True
        Me.lbluserobjecttype.Location = New System.Drawing.Point(12, 239)
        Me.lbluserobjecttype.Name = "lbluserobjecttype"
        Me.lbluserobjecttype.Text = "User Object Type"
        '
        'txtuserobjecttype
        '
        Me.txtuserobjecttype.Location = New System.Drawing.Point(158, 232)
        Me.txtuserobjecttype.Name = "txtuserobjecttype"
        Me.txtuserobjecttype.Size = New System.Drawing.Size(180, 22)
        '
        'paneleap1
        '
        Me.paneleap1.Location = New System.Drawing.Point(27, 52)
        Me.paneleap1.Name = "paneleap1"
        Me.paneleap1.Size = New System.Drawing.Size(560, 330)
        Me.paneleap1.Visible = False
        Me.paneleap1.Controls.Add(Me.lbllocaleapprofname)
        Me.paneleap1.Controls.Add(Me.cboeapcertissuer)
        Me.paneleap1.Controls.Add(Me.lbleapfast)
        Me.paneleap1.Controls.Add(Me.chkeapcacert)
        Me.paneleap1.Controls.Add(Me.lblpeap)
        Me.paneleap1.Controls.Add(Me.chkeapcertdate)
        Me.paneleap1.Controls.Add(Me.lbleaplocalcertificate)
        Me.paneleap1.Controls.Add(Me.chkeapcnident)
        Me.paneleap1.Controls.Add(Me.lbleapclientcertificate)
        Me.paneleap1.Controls.Add(Me.chkeapclientcert)
        Me.paneleap1.Controls.Add(Me.lbleapcertificateissuer)
        Me.paneleap1.Controls.Add(Me.chkeaplocalcert)
        Me.paneleap1.Controls.Add(Me.lbleapcacertificate)
        Me.paneleap1.Controls.Add(Me.chkpeap)
        Me.paneleap1.Controls.Add(Me.lbleapcnidentity)
        Me.paneleap1.Controls.Add(Me.chkeaptls)
        Me.paneleap1.Controls.Add(Me.lbleapdatevalidity)
        Me.paneleap1.Controls.Add(Me.chkeapfast)
        Me.paneleap1.Controls.Add(Me.lblleap)
        Me.paneleap1.Controls.Add(Me.chkleap)
        Me.paneleap1.Controls.Add(Me.lbleaptls)
        Me.paneleap1.Controls.Add(Me.lbllocaleapprofilename1)
        '
        'butlocaleapapply
        '
        Me.butlocaleapapply.Location = New System.Drawing.Point(515, 12)
        Me.butlocaleapapply.Name = "butlocaleapapply"
        Me.butlocaleapapply.Size = New System.Drawing.Size(90, 27)
        Me.butlocaleapapply.Text = "Apply"
        '
        'butlocaleapnew
        '
        Me.butlocaleapnew.Location = New System.Drawing.Point(420, 12)
        Me.butlocaleapnew.Name = "butlocaleapnew"
        Me.butlocaleapnew.Size = New System.Drawing.Size(90, 27)
        Me.butlocaleapnew.Text = "New"
        '
        'dglocaleap
        '
        Me.dglocaleap.AllowUserToAddRows = False
        Me.dglocaleap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dglocaleap.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLinkColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewCheckBoxColumn6})
        Me.dglocaleap.Location = New System.Drawing.Point(27, 52)
        Me.dglocaleap.Name = "dglocaleap"
        Me.dglocaleap.Size = New System.Drawing.Size(560, 150)
        '
        'lbllocaleap
        '
        Me.lbllocaleap.AutoSize = True
        Me.lbllocaleap.Location = New System.Drawing.Point(20, 15)
        Me.lbllocaleap.Name = "lbllocaleap"
        Me.lbllocaleap.Text = "Local EAP Profiles"
        '
        'txteapprofname
        '
        Me.txteapprofname.Location = New System.Drawing.Point(102, 43)
        Me.txteapprofname.Name = "txteapprofname"
        Me.txteapprofname.Size = New System.Drawing.Size(180, 22)
        '
        'lbleapprofname
        '
        Me.lbleapprofname.AutoSize = True
        Me.lbleapprofname.Location = New System.Drawing.Point(20, 43)
        Me.lbleapprofname.Name = "lbleapprofname"
        Me.lbleapprofname.Text = "Profile Name"
        '
        'lbllocaleapprofname
        '
        Me.lbllocaleapprofname.AutoSize = True
        Me.lbllocaleapprofname.Location = New System.Drawing.Point(12, 13)
        Me.lbllocaleapprofname.Name = "lbllocaleapprofname"
        Me.lbllocaleapprofname.Text = "Profile Name"
        '
        'cboeapcertissuer
        '
        Me.cboeapcertissuer.Items.AddRange(New Object() {"Cisco", "Vendor"})
        Me.cboeapcertissuer.Location = New System.Drawing.Point(200, 206)
        Me.cboeapcertissuer.Name = "cboeapcertissuer"
        Me.cboeapcertissuer.Size = New System.Drawing.Size(180, 22)
        '
        'lbleapfast
        '
        Me.lbleapfast.AutoSize = True
        Me.lbleapfast.Location = New System.Drawing.Point(12, 69)
        Me.lbleapfast.Name = "lbleapfast"
        Me.lbleapfast.Text = "EAP-FAST"
        '
        'chkeapcacert
        '
        Me.chkeapcacert.AutoSize = True
        Me.chkeapcacert.Location = New System.Drawing.Point(200, 236)
        Me.chkeapcacert.Name = "chkeapcacert"
        Me.chkeapcacert.Text = "Enabled"
        '
        'lblpeap
        '
        Me.lblpeap.AutoSize = True
        Me.lblpeap.Location = New System.Drawing.Point(12, 125)
        Me.lblpeap.Name = "lblpeap"
        Me.lblpeap.Text = "PEAP"
        '
        'chkeapcertdate
        '
        Me.chkeapcertdate.AutoSize = True
        Me.chkeapcertdate.Location = New System.Drawing.Point(200, 292)
        Me.chkeapcertdate.Name = "chkeapcertdate"
        Me.chkeapcertdate.Text = "Enabled"
        '
        'lbleaplocalcertificate
        '
        Me.lbleaplocalcertificate.AutoSize = True
        Me.lbleaplocalcertificate.Location = New System.Drawing.Point(12, 153)
        Me.lbleaplocalcertificate.Name = "lbleaplocalcertificate"
        Me.lbleaplocalcertificate.Text = "Local Certificate Required"
        '
        'chkeapcnident
        '
        Me.chkeapcnident.AutoSize = True
        Me.chkeapcnident.Location = New System.Drawing.Point(200, 264)
        Me.chkeapcnident.Name = "chkeapcnident"
        Me.chkeapcnident.Text = "Enabled"
        '
        'lbleapclientcertificate
        '
        Me.lbleapclientcertificate.AutoSize = True
        Me.lbleapclientcertificate.Location = New System.Drawing.Point(12, 181)
        Me.lbleapclientcertificate.Name = "lbleapclientcertificate"
        Me.lbleapclientcertificate.Text = "Client Certificate Required"
        '
        'chkeapclientcert
        '
        Me.chkeapclientcert.AutoSize = True
        Me.chkeapclientcert.Location = New System.Drawing.Point(200, 180)
        Me.chkeapclientcert.Name = "chkeapclientcert"
        Me.chkeapclientcert.Text = "Enabled"
        '
        'lbleapcertificateissuer
        '
        Me.lbleapcertificateissuer.AutoSize = True
        Me.lbleapcertificateissuer.Location = New System.Drawing.Point(12, 209)
        Me.lbleapcertificateissuer.Name = "lbleapcertificateissuer"
        Me.lbleapcertificateissuer.Text = "Certificate Issuer"
        '
        'chkeaplocalcert
        '
        Me.chkeaplocalcert.AutoSize = True
        Me.chkeaplocalcert.Location = New System.Drawing.Point(200, 152)
        Me.chkeaplocalcert.Name = "chkeaplocalcert"
        Me.chkeaplocalcert.Text = "Enabled"
        '
        'lbleapcacertificate
        '
        Me.lbleapcacertificate.AutoSize = True
        Me.lbleapcacertificate.Location = New System.Drawing.Point(12, 237)
        Me.lbleapcacertificate.Name = "lbleapcacertificate"
        Me.lbleapcacertificate.Text = "Check against CA certificates"
        '
        'chkpeap
        '
        Me.chkpeap.AutoSize = True
        Me.chkpeap.Location = New System.Drawing.Point(200, 124)
        Me.chkpeap.Name = "chkpeap"
        Me.chkpeap.Text = ""
        '
        'lbleapcnidentity
        '
        Me.lbleapcnidentity.AutoSize = True
        Me.lbleapcnidentity.Location = New System.Drawing.Point(12, 265)
        Me.lbleapcnidentity.Name = "lbleapcnidentity"
        Me.lbleapcnidentity.Text = "Verify Certificate CN Identity"
        '
        'chkeaptls
        '
        Me.chkeaptls.AutoSize = True
        Me.chkeaptls.Location = New System.Drawing.Point(200, 96)
        Me.chkeaptls.Name = "chkeaptls"
        Me.chkeaptls.Text = ""
        '
        'lbleapdatevalidity
        '
        Me.lbleapdatevalidity.AutoSize = True
        Me.lbleapdatevalidity.Location = New System.Drawing.Point(12, 293)
        Me.lbleapdatevalidity.Name = "lbleapdatevalidity"
        Me.lbleapdatevalidity.Text = "Check Certificate Date Validity"
        '
        'chkeapfast
        '
        Me.chkeapfast.AutoSize = True
        Me.chkeapfast.Location = New System.Drawing.Point(200, 68)
        Me.chkeapfast.Name = "chkeapfast"
        Me.chkeapfast.Text = ""
        '
        'lblleap
        '
        Me.lblleap.AutoSize = True
        Me.lblleap.Location = New System.Drawing.Point(12, 41)
        Me.lblleap.Name = "lblleap"
        Me.lblleap.Text = "LEAP"
        '
        'chkleap
        '
        Me.chkleap.AutoSize = True
        Me.chkleap.Location = New System.Drawing.Point(200, 40)
        Me.chkleap.Name = "chkleap"
        Me.chkleap.Text = ""
        '
        'lbleaptls
        '
        Me.lbleaptls.AutoSize = True
        Me.lbleaptls.Location = New System.Drawing.Point(12, 97)
        Me.lbleaptls.Name = "lbleaptls"
        Me.lbleaptls.Text = "EAP-TLS"
        '
        'lbllocaleapprofilename1
        '
        Me.lbllocaleapprofilename1.AutoSize = True
        Me.lbllocaleapprofilename1.Location = New System.Drawing.Point(200, 13)
        Me.lbllocaleapprofilename1.Name = "lbllocaleapprofilename1"
        Me.lbllocaleapprofilename1.Text = ""
        '
        'panellocalnetusers1
        '
        Me.panellocalnetusers1.Location = New System.Drawing.Point(20, 62)
        Me.panellocalnetusers1.Name = "panellocalnetusers1"
        Me.panellocalnetusers1.Size = New System.Drawing.Size(560, 200)
        Me.panellocalnetusers1.Visible = False
        Me.panellocalnetusers1.Controls.Add(Me.lblnetusername)
        Me.panellocalnetusers1.Controls.Add(Me.lblnetpassword)
        Me.panellocalnetusers1.Controls.Add(Me.lblnetguestuser)
        Me.panellocalnetusers1.Controls.Add(Me.txtnetdescription)
        Me.panellocalnetusers1.Controls.Add(Me.lblnetconfirmpassword)
        Me.panellocalnetusers1.Controls.Add(Me.txtnetconfirmpassword)
        Me.panellocalnetusers1.Controls.Add(Me.lblnetdescription)
        Me.panellocalnetusers1.Controls.Add(Me.txtnetusername)
        Me.panellocalnetusers1.Controls.Add(Me.lblnetwlanprofile)
        Me.panellocalnetusers1.Controls.Add(Me.txtnetpassword)
        Me.panellocalnetusers1.Controls.Add(Me.chknetguestuser)
        Me.panellocalnetusers1.Controls.Add(Me.cbonetwanprofile)
        '
        'butlocnetuserapply
        '
        Me.butlocnetuserapply.Location = New System.Drawing.Point(515, 12)
        Me.butlocnetuserapply.Name = "butlocnetuserapply"
        Me.butlocnetuserapply.Size = New System.Drawing.Size(90, 27)
        Me.butlocnetuserapply.Text = "Apply"
        '
        'butlocnetusernew
        '
        Me.butlocnetusernew.Location = New System.Drawing.Point(420, 12)
        Me.butlocnetusernew.Name = "butlocnetusernew"
        Me.butlocnetusernew.Size = New System.Drawing.Size(90, 27)
        Me.butlocnetusernew.Text = "New"
        '
        'lbllocalnetusers
        '
        Me.lbllocalnetusers.AutoSize = True
        Me.lbllocalnetusers.Location = New System.Drawing.Point(20, 15)
        Me.lbllocalnetusers.Name = "lbllocalnetusers"
        Me.lbllocalnetusers.Text = "Local Net Users"
        '
        'dglocalnetusers
        '
        Me.dglocalnetusers.AllowUserToAddRows = False
        Me.dglocalnetusers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dglocalnetusers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLinkColumn3, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        Me.dglocalnetusers.Location = New System.Drawing.Point(20, 62)
        Me.dglocalnetusers.Name = "dglocalnetusers"
        Me.dglocalnetusers.Size = New System.Drawing.Size(560, 150)
        '
        'lblnetusername
        '
        Me.lblnetusername.AutoSize = True
        Me.lblnetusername.Location = New System.Drawing.Point(12, 13)
        Me.lblnetusername.Name = "lblnetusername"
        Me.lblnetusername.Text = "User Name"
        '
        'lblnetpassword
        '
        Me.lblnetpassword.AutoSize = True
        Me.lblnetpassword.Location = New System.Drawing.Point(12, 41)
        Me.lblnetpassword.Name = "lblnetpassword"
        Me.lblnetpassword.Text = "Password"
        '
        'lblnetguestuser
        '
        Me.lblnetguestuser.AutoSize = True
        Me.lblnetguestuser.Location = New System.Drawing.Point(12, 97)
        Me.lblnetguestuser.Name = "lblnetguestuser"
        Me.lblnetguestuser.Text = "Guest User"
        '
        'txtnetdescription
        '
        Me.txtnetdescription.Location = New System.Drawing.Point(160, 150)
        Me.txtnetdescription.Name = "txtnetdescription"
        Me.txtnetdescription.Size = New System.Drawing.Size(180, 22)
        '
        'lblnetconfirmpassword
        '
        Me.lblnetconfirmpassword.AutoSize = True
        Me.lblnetconfirmpassword.Location = New System.Drawing.Point(12, 69)
        Me.lblnetconfirmpassword.Name = "lblnetconfirmpassword"
        Me.lblnetconfirmpassword.Text = "Confirm Password"
        '
        'txtnetconfirmpassword
        '
        Me.txtnetconfirmpassword.Location = New System.Drawing.Point(160, 66)
        Me.txtnetconfirmpassword.Name = "txtnetconfirmpassword"
        Me.txtnetconfirmpassword.Size = New System.Drawing.Size(180, 22)
        '
        'lblnetdescription
        '
        Me.lblnetdescription.AutoSize = True
        Me.lblnetdescription.Location = New System.Drawing.Point(12, 153)
        Me.lblnetdescription.Name = "lblnetdescription"
        Me.lblnetdescription.Text = "Description"
        '
        'txtnetusername
        '
        Me.txtnetusername.Location = New System.Drawing.Point(160, 10)
        Me.txtnetusername.Name = "txtnetusername"
        Me.txtnetusername.Size = New System.Drawing.Size(180, 22)
        '
        'lblnetwlanprofile
        '
        Me.lblnetwlanprofile.AutoSize = True
        Me.lblnetwlanprofile.Location = New System.Drawing.Point(12, 125)
        Me.lblnetwlanprofile.Name = "lblnetwlanprofile"
        Me.lblnetwlanprofile.Text = "WLAN Profile"
        '
        'txtnetpassword
        '
        Me.txtnetpassword.Location = New System.Drawing.Point(160, 38)
        Me.txtnetpassword.Name = "txtnetpassword"
        Me.txtnetpassword.Size = New System.Drawing.Size(180, 22)
        '
        'chknetguestuser
        '
        Me.chknetguestuser.AutoSize = True
        Me.chknetguestuser.Location = New System.Drawing.Point(160, 96)
        Me.chknetguestuser.Name = "chknetguestuser"
        Me.chknetguestuser.Text = ""
        '
        'cbonetwanprofile
        '
        Me.cbonetwanprofile.Location = New System.Drawing.Point(160, 122)
        Me.cbonetwanprofile.Name = "cbonetwanprofile"
        Me.cbonetwanprofile.Size = New System.Drawing.Size(180, 22)
        '
        'butwebauthapply
        '
        Me.butwebauthapply.Location = New System.Drawing.Point(655, 10)
        Me.butwebauthapply.Name = "butwebauthapply"
        Me.butwebauthapply.Size = New System.Drawing.Size(90, 29)
        Me.butwebauthapply.Text = "Apply"
        '
        'butwebauthpreview
        '
        Me.butwebauthpreview.Location = New System.Drawing.Point(560, 10)
        Me.butwebauthpreview.Name = "butwebauthpreview"
        Me.butwebauthpreview.Size = New System.Drawing.Size(90, 29)
        Me.butwebauthpreview.Text = "Preview"
        '
        'lblwebauthmessage1
        '
        Me.lblwebauthmessage1.AutoSize = True
        Me.lblwebauthmessage1.Location = New System.Drawing.Point(200, 195)
        Me.lblwebauthmessage1.Name = "lblwebauthmessage1"
        Me.lblwebauthmessage1.Text = "Welcome to the wireless network"
        '
        'lblwebauthwelcome
        '
        Me.lblwebauthwelcome.AutoSize = True
        Me.lblwebauthwelcome.Location = New System.Drawing.Point(200, 167)
        Me.lblwebauthwelcome.Name = "lblwebauthwelcome"
        Me.lblwebauthwelcome.Text = "Welcome"
        '
        'rdowebauthhide
        '
        Me.rdowebauthhide.AutoSize = True
        Me.rdowebauthhide.Location = New System.Drawing.Point(320, 138)
        Me.rdowebauthhide.Name = "rdowebauthhide"
        Me.rdowebauthhide.Text = "Hide"
        '
        'rdowebauthshow
        '
        Me.rdowebauthshow.AutoSize = True
        Me.rdowebauthshow.Location = New System.Drawing.Point(200, 138)
        Me.rdowebauthshow.Name = "rdowebauthshow"
        Me.rdowebauthshow.Checked = True
        Me.rdowebauthshow.Text = "Show"
        '
        'lblwebauthmessage
        '
        Me.lblwebauthmessage.AutoSize = True
        Me.lblwebauthmessage.Location = New System.Drawing.Point(20, 195)
        Me.lblwebauthmessage.Name = "lblwebauthmessage"
        Me.lblwebauthmessage.Text = "Message"
        '
        'lblwebauthheadline
        '
        Me.lblwebauthheadline.AutoSize = True
        Me.lblwebauthheadline.Location = New System.Drawing.Point(20, 167)
        Me.lblwebauthheadline.Name = "lblwebauthheadline"
        Me.lblwebauthheadline.Text = "Headline"
        '
        'lblciscologo
        '
        Me.lblciscologo.AutoSize = True
        Me.lblciscologo.Location = New System.Drawing.Point(20, 139)
        Me.lblciscologo.Name = "lblciscologo"
        Me.lblciscologo.Text = "Cisco Logo"
        '
        'lblloginsuccpagetype
        '
        Me.lblloginsuccpagetype.AutoSize = True
        Me.lblloginsuccpagetype.Location = New System.Drawing.Point(20, 111)
        Me.lblloginsuccpagetype.Name = "lblloginsuccpagetype"
        Me.lblloginsuccpagetype.Text = "Login Success Page Type"
        '
        'txtredirecturl
        '
        Me.txtredirecturl.Location = New System.Drawing.Point(200, 80)
        Me.txtredirecturl.Name = "txtredirecturl"
        Me.txtredirecturl.Size = New System.Drawing.Size(250, 22)
        '
        'lblredirecturl
        '
        Me.lblredirecturl.AutoSize = True
        Me.lblredirecturl.Location = New System.Drawing.Point(20, 83)
        Me.lblredirecturl.Name = "lblredirecturl"
        '
        'cbowebauthtype
        '
        Me.cbowebauthtype.Location = New System.Drawing.Point(200, 52)
        Me.cbowebauthtype.Name = "cbowebauthtype"
        Me.cbowebauthtype.Size = New System.Drawing.Size(250, 22)
        '
        'lblwebauthtype
        '
        Me.lblwebauthtype.AutoSize = True
        Me.lblwebauthtype.Location = New System.Drawing.Point(20, 55)
        Me.lblwebauthtype.Name = "lblwebauthtype"
        '
        'lblwebloginpage
        '
        Me.lblwebloginpage.AutoSize = True
        Me.lblwebloginpage.Location = New System.Drawing.Point(20, 15)
        Me.lblwebloginpage.Name = "lblwebloginpage"
        '
        'chksslcertificate
        '
        Me.chksslcertificate.AutoSize = True
        Me.chksslcertificate.Location = New System.Drawing.Point(18, 335)
        Me.chksslcertificate.Name = "chksslcertificate"
        Me.chksslcertificate.Text = "Download SSL Certificate"
        '
        'txtwebcertificatetext
        '
        Me.txtwebcertificatetext.Location = New System.Drawing.Point(18, 85)
        Me.txtwebcertificatetext.Name = "txtwebcertificatetext"
        Me.txtwebcertificatetext.Size = New System.Drawing.Size(514, 240)
        Me.txtwebcertificatetext.Multiline = True
        Me.txtwebcertificatetext.ReadOnly = True
        '
        'lblcontcertificate
        '
        Me.lblcontcertificate.AutoSize = True
        Me.lblcontcertificate.Location = New System.Drawing.Point(18, 362)
        Me.lblcontcertificate.Name = "lblcontcertificate"
        Me.lblcontcertificate.Text = "Controller must be rebooted for the new certificate to take effect"
        '
        'txtfallbackinterval
        '
        Me.txtfallbackinterval.Location = New System.Drawing.Point(200, 111)
        Me.txtfallbackinterval.Name = "txtfallbackinterval"
        Me.txtfallbackinterval.Size = New System.Drawing.Size(80, 22)
        '
        'lblfallbackinterval
        '
        Me.lblfallbackinterval.AutoSize = True
        Me.lblfallbackinterval.Location = New System.Drawing.Point(20, 111)
        Me.lblfallbackinterval.Name = "lblfallbackinterval"
        Me.lblfallbackinterval.Text = "Interval in sec"
        '
        'buttacacsnew
        '
        Me.buttacacsnew.Location = New System.Drawing.Point(515, 12)
        Me.buttacacsnew.Name = "buttacacsnew"
        Me.buttacacsnew.Size = New System.Drawing.Size(90, 27)
        Me.buttacacsnew.Text = "New"
        '
        'buttacacsback
        '
        Me.buttacacsback.Location = New System.Drawing.Point(420, 12)
        Me.buttacacsback.Name = "buttacacsback"
        Me.buttacacsback.Size = New System.Drawing.Size(90, 27)
        Me.buttacacsback.Text = "Back"
        '
        'paneltacacsnew
        '
        Me.paneltacacsnew.Location = New System.Drawing.Point(35, 52)
        Me.paneltacacsnew.Name = "paneltacacsnew"
        Me.paneltacacsnew.Size = New System.Drawing.Size(392, 248)
        Me.paneltacacsnew.Visible = False
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsservindex)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacstimeoutsec)
        Me.paneltacacsnew.Controls.Add(Me.cbotacacsservindex)
        Me.paneltacacsnew.Controls.Add(Me.cbotacacsserverstatus)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsserverind)
        Me.paneltacacsnew.Controls.Add(Me.txttacacsservertimeout)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsservipadd)
        Me.paneltacacsnew.Controls.Add(Me.txttacacsportnum)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacssharedsecretformat)
        Me.paneltacacsnew.Controls.Add(Me.txttacacsconfirmsharedsecret)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsconfirmsharedsecret)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsportnum)
        Me.paneltacacsnew.Controls.Add(Me.txttacacsserveradd)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsserverstatus)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacsservertimeout)
        Me.paneltacacsnew.Controls.Add(Me.txttacacssharedsecret)
        Me.paneltacacsnew.Controls.Add(Me.lbltacacssharedsecret)
        Me.paneltacacsnew.Controls.Add(Me.cbotacacssecretformat)
        '
        'lbltacacsdes
        '
        Me.lbltacacsdes.AutoSize = True
        Me.lbltacacsdes.Location = New System.Drawing.Point(20, 15)
        Me.lbltacacsdes.Name = "lbltacacsdes"
        Me.lbltacacsdes.Text = "TACACS+ Authentication Servers"
        '
        'dgtacacs
        '
        Me.dgtacacs.AllowUserToAddRows = False
        Me.dgtacacs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgtacacs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.dgtacacs.Location = New System.Drawing.Point(35, 54)
        Me.dgtacacs.Name = "dgtacacs"
        Me.dgtacacs.RowHeadersVisible = False
        Me.dgtacacs.Size = New System.Drawing.Size(451, 130)
        '
        'lbltacacsservindex
        '
        Me.lbltacacsservindex.AutoSize = True
        Me.lbltacacsservindex.Location = New System.Drawing.Point(12, 11)
        Me.lbltacacsservindex.Name = "lbltacacsservindex"
        Me.lbltacacsservindex.Text = "Server Index (Priority)"
        '
        'lbltacacstimeoutsec
        '
        Me.lbltacacstimeoutsec.AutoSize = True
        Me.lbltacacstimeoutsec.Location = New System.Drawing.Point(226, 207)
        Me.lbltacacstimeoutsec.Name = "lbltacacstimeoutsec"
        Me.lbltacacstimeoutsec.Text = "seconds"
        '
        'cbotacacsservindex
        '
        Me.cbotacacsservindex.Location = New System.Drawing.Point(160, 8)
        Me.cbotacacsservindex.Name = "cbotacacsservindex"
        Me.cbotacacsservindex.Size = New System.Drawing.Size(180, 22)
        '
        'cbotacacsserverstatus
        '
        Me.cbotacacsserverstatus.Items.AddRange(New Object() {"Enabled", "Disabled"})
        Me.cbotacacsserverstatus.Location = New System.Drawing.Point(160, 176)
        Me.cbotacacsserverstatus.Name = "cbotacacsserverstatus"
        Me.cbotacacsserverstatus.Size = New System.Drawing.Size(180, 22)
        '
        'lbltacacsserverind
        '
        Me.lbltacacsserverind.AutoSize = True
        Me.lbltacacsserverind.Location = New System.Drawing.Point(160, 11)
        Me.lbltacacsserverind.Name = "lbltacacsserverind"
        Me.lbltacacsserverind.Text = ""
        '
        'txttacacsservertimeout
        '
        Me.txttacacsservertimeout.Location = New System.Drawing.Point(160, 204)
        Me.txttacacsservertimeout.Name = "txttacacsservertimeout"
        Me.txttacacsservertimeout.Size = New System.Drawing.Size(60, 22)
        '
        'lbltacacsservipadd
        '
        Me.lbltacacsservipadd.AutoSize = True
        Me.lbltacacsservipadd.Location = New System.Drawing.Point(12, 39)
        Me.lbltacacsservipadd.Name = "lbltacacsservipadd"
        Me.lbltacacsservipadd.Text = "Server IP Address"
        '
        'txttacacsportnum
        '
        Me.txttacacsportnum.Location = New System.Drawing.Point(160, 148)
        Me.txttacacsportnum.Name = "txttacacsportnum"
        Me.txttacacsportnum.Size = New System.Drawing.Size(180, 22)
        '
        'lbltacacssharedsecretformat
        '
        Me.lbltacacssharedsecretformat.AutoSize = True
        Me.lbltacacssharedsecretformat.Location = New System.Drawing.Point(12, 67)
        Me.lbltacacssharedsecretformat.Name = "lbltacacssharedsecretformat"
        Me.lbltacacssharedsecretformat.Text = "Shared Secret Format"
        '
        'txttacacsconfirmsharedsecret
        '
        Me.txttacacsconfirmsharedsecret.Location = New System.Drawing.Point(160, 120)
        Me.txttacacsconfirmsharedsecret.Name = "txttacacsconfirmsharedsecret"
        Me.txttacacsconfirmsharedsecret.Size = New System.Drawing.Size(180, 22)
        '
        'lbltacacsconfirmsharedsecret
        '
        Me.lbltacacsconfirmsharedsecret.AutoSize = True
        Me.lbltacacsconfirmsharedsecret.Location = New System.Drawing.Point(12, 123)
        Me.lbltacacsconfirmsharedsecret.Name = "lbltacacsconfirmsharedsecret"
        Me.lbltacacsconfirmsharedsecret.Text = "Confirm Shared Secret"
        '
        'lbltacacsportnum
        '
        Me.lbltacacsportnum.AutoSize = True
        Me.lbltacacsportnum.Location = New System.Drawing.Point(12, 151)
        Me.lbltacacsportnum.Name = "lbltacacsportnum"
        Me.lbltacacsportnum.Text = "Port Number"
        '
        'txttacacsserveradd
        '
        Me.txttacacsserveradd.Location = New System.Drawing.Point(160, 36)
        Me.txttacacsserveradd.Name = "txttacacsserveradd"
        Me.txttacacsserveradd.Size = New System.Drawing.Size(180, 22)
        '
        'lbltacacsserverstatus
        '
        Me.lbltacacsserverstatus.AutoSize = True
        Me.lbltacacsserverstatus.Location = New System.Drawing.Point(12, 179)
        Me.lbltacacsserverstatus.Name = "lbltacacsserverstatus"
        Me.lbltacacsserverstatus.Text = "Server Status"
        '
        'lbltacacsservertimeout
        '
        Me.lbltacacsservertimeout.AutoSize = True
        Me.lbltacacsservertimeout.Location = New System.Drawing.Point(12, 207)
        Me.lbltacacsservertimeout.Name = "lbltacacsservertimeout"
        Me.lbltacacsservertimeout.Text = "Server Timeout"
        '
        'txttacacssharedsecret
        '
        Me.txttacacssharedsecret.Location = New System.Drawing.Point(160, 92)
        Me.txttacacssharedsecret.Name = "txttacacssharedsecret"
        Me.txttacacssharedsecret.Size = New System.Drawing.Size(180, 22)
        '
        'lbltacacssharedsecret
        '
        Me.lbltacacssharedsecret.AutoSize = True
        Me.lbltacacssharedsecret.Location = New System.Drawing.Point(12, 95)
        Me.lbltacacssharedsecret.Name = "lbltacacssharedsecret"
        Me.lbltacacssharedsecret.Text = "Shared Secret"
        '
        'cbotacacssecretformat
        '
        Me.cbotacacssecretformat.Items.AddRange(New Object() {"ASCII", "Hex"})
        Me.cbotacacssecretformat.Location = New System.Drawing.Point(160, 64)
        Me.cbotacacssecretformat.Name = "cbotacacssecretformat"
        Me.cbotacacssecretformat.Size = New System.Drawing.Size(180, 22)
        '
        'butsecmacfilternew
        '
        Me.butsecmacfilternew.Location = New System.Drawing.Point(655, 10)
        Me.butsecmacfilternew.Name = "butsecmacfilternew"
        Me.butsecmacfilternew.Size = New System.Drawing.Size(90, 27)
        Me.butsecmacfilternew.Text = "New"
        '
        'butsecmacfilterapply
        '
        Me.butsecmacfilterapply.Location = New System.Drawing.Point(560, 10)
        Me.butsecmacfilterapply.Name = "butsecmacfilterapply"
        Me.butsecmacfilterapply.Size = New System.Drawing.Size(90, 27)
        Me.butsecmacfilterapply.Text = "Apply"
        '
        'lblsecmacfilter3
        '
        Me.lblsecmacfilter3.AutoSize = True
        Me.lblsecmacfilter3.Location = New System.Drawing.Point(345, 62)
        Me.lblsecmacfilter3.Name = "lblsecmacfilter3"
        '
        'cbosecmacfilter2
        '
        Me.cbosecmacfilter2.Location = New System.Drawing.Point(200, 87)
        Me.cbosecmacfilter2.Name = "cbosecmacfilter2"
        Me.cbosecmacfilter2.Size = New System.Drawing.Size(140, 22)
        '
        'cbosecmacfilter1
        '
        Me.cbosecmacfilter1.Items.AddRange(New Object() {"Cisco ACS", "Free RADIUS", "Other"})
        Me.cbosecmacfilter1.Location = New System.Drawing.Point(200, 59)
        Me.cbosecmacfilter1.Name = "cbosecmacfilter1"
        Me.cbosecmacfilter1.Size = New System.Drawing.Size(140, 22)
        '
        'lblsecmacfilter2
        '
        Me.lblsecmacfilter2.AutoSize = True
        Me.lblsecmacfilter2.Location = New System.Drawing.Point(20, 90)
        Me.lblsecmacfilter2.Name = "lblsecmacfilter2"
        '
        'lblsecmacfilter1
        '
        Me.lblsecmacfilter1.AutoSize = True
        Me.lblsecmacfilter1.Location = New System.Drawing.Point(20, 62)
        Me.lblsecmacfilter1.Name = "lblsecmacfilter1"
        '
        'dgsecmacfilter
        '
        Me.dgsecmacfilter.AllowUserToAddRows = False
        Me.dgsecmacfilter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgsecmacfilter.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        Me.dgsecmacfilter.Location = New System.Drawing.Point(20, 150)
        Me.dgsecmacfilter.Name = "dgsecmacfilter"
        Me.dgsecmacfilter.Size = New System.Drawing.Size(560, 150)
        '
        'lblseclocalmacfilters
        '
        Me.lblseclocalmacfilters.AutoSize = True
        Me.lblseclocalmacfilters.Location = New System.Drawing.Point(20, 122)
        Me.lblseclocalmacfilters.Name = "lblseclocalmacfilters"
        '
        'lblsecmacfiltertext
        '
        Me.lblsecmacfiltertext.AutoSize = True
        Me.lblsecmacfiltertext.Location = New System.Drawing.Point(20, 15)
        Me.lblsecmacfiltertext.Name = "lblsecmacfiltertext"
        '
        'txtsecmacfiltersearch
        '
        Me.txtsecmacfiltersearch.Location = New System.Drawing.Point(198, 55)
        Me.txtsecmacfiltersearch.Name = "txtsecmacfiltersearch"
        Me.txtsecmacfiltersearch.Size = New System.Drawing.Size(150, 22)
        '
        'butsecmacfiltersearch
        '
        Me.butsecmacfiltersearch.Location = New System.Drawing.Point(360, 53)
        Me.butsecmacfiltersearch.Name = "butsecmacfiltersearch"
        Me.butsecmacfiltersearch.Size = New System.Drawing.Size(90, 27)
        Me.butsecmacfiltersearch.Text = "Search"
        '
        'chksecmacfilter1
        '
        Me.chksecmacfilter1.AutoSize = True
        Me.chksecmacfilter1.Location = New System.Drawing.Point(200, 63)
        Me.chksecmacfilter1.Name = "chksecmacfilter1"
        Me.chksecmacfilter1.Text = ""
        '
        'butlocaleapgeneral1
        '
        Me.butlocaleapgeneral1.Location = New System.Drawing.Point(560, 10)
        Me.butlocaleapgeneral1.Name = "butlocaleapgeneral1"
        Me.butlocaleapgeneral1.Size = New System.Drawing.Size(90, 27)
        '
        'txteapgeneral9
        '
        Me.txteapgeneral9.Location = New System.Drawing.Point(290, 282)
        Me.txteapgeneral9.Name = "txteapgeneral9"
        Me.txteapgeneral9.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral8
        '
        Me.txteapgeneral8.Location = New System.Drawing.Point(290, 254)
        Me.txteapgeneral8.Name = "txteapgeneral8"
        Me.txteapgeneral8.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral6
        '
        Me.txteapgeneral6.Location = New System.Drawing.Point(290, 198)
        Me.txteapgeneral6.Name = "txteapgeneral6"
        Me.txteapgeneral6.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral5
        '
        Me.txteapgeneral5.Location = New System.Drawing.Point(290, 170)
        Me.txteapgeneral5.Name = "txteapgeneral5"
        Me.txteapgeneral5.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral4
        '
        Me.txteapgeneral4.Location = New System.Drawing.Point(290, 142)
        Me.txteapgeneral4.Name = "txteapgeneral4"
        Me.txteapgeneral4.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral3
        '
        Me.txteapgeneral3.Location = New System.Drawing.Point(290, 106)
        Me.txteapgeneral3.Name = "txteapgeneral3"
        Me.txteapgeneral3.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral2
        '
        Me.txteapgeneral2.Location = New System.Drawing.Point(290, 78)
        Me.txteapgeneral2.Name = "txteapgeneral2"
        Me.txteapgeneral2.Size = New System.Drawing.Size(150, 22)
        '
        'txteapgeneral1
        '
        Me.txteapgeneral1.Location = New System.Drawing.Point(290, 50)
        Me.txteapgeneral1.Name = "txteapgeneral1"
        Me.txteapgeneral1.Size = New System.Drawing.Size(150, 22)
        '
        'lbllocaleapgeneral10
        '
        Me.lbllocaleapgeneral10.AutoSize = True
        Me.lbllocaleapgeneral10.Location = New System.Drawing.Point(20, 285)
        Me.lbllocaleapgeneral10.Name = "lbllocaleapgeneral10"
        '
        'lbllocaleapgeneral9
        '
        Me.lbllocaleapgeneral9.AutoSize = True
        Me.lbllocaleapgeneral9.Location = New System.Drawing.Point(20, 257)
        Me.lbllocaleapgeneral9.Name = "lbllocaleapgeneral9"
        '
        'lbllocaleapgeneral8
        '
        Me.lbllocaleapgeneral8.AutoSize = True
        Me.lbllocaleapgeneral8.Location = New System.Drawing.Point(20, 229)
        Me.lbllocaleapgeneral8.Name = "lbllocaleapgeneral8"
        '
        'lbllocaleapgeneral7
        '
        Me.lbllocaleapgeneral7.AutoSize = True
        Me.lbllocaleapgeneral7.Location = New System.Drawing.Point(20, 201)
        Me.lbllocaleapgeneral7.Name = "lbllocaleapgeneral7"
        '
        'lbllocaleapgeneral6
        '
        Me.lbllocaleapgeneral6.AutoSize = True
        Me.lbllocaleapgeneral6.Location = New System.Drawing.Point(20, 173)
        Me.lbllocaleapgeneral6.Name = "lbllocaleapgeneral6"
        '
        'lbllocaleapgeneral5
        '
        Me.lbllocaleapgeneral5.AutoSize = True
        Me.lbllocaleapgeneral5.Location = New System.Drawing.Point(20, 145)
        Me.lbllocaleapgeneral5.Name = "lbllocaleapgeneral5"
        '
        'lbllocaleapgeneral4
        '
        Me.lbllocaleapgeneral4.AutoSize = True
        Me.lbllocaleapgeneral4.Location = New System.Drawing.Point(20, 109)
        Me.lbllocaleapgeneral4.Name = "lbllocaleapgeneral4"
        '
        'lbllocaleapgeneral3
        '
        Me.lbllocaleapgeneral3.AutoSize = True
        Me.lbllocaleapgeneral3.Location = New System.Drawing.Point(20, 81)
        Me.lbllocaleapgeneral3.Name = "lbllocaleapgeneral3"
        '
        'lbllocaleapgeneral2
        '
        Me.lbllocaleapgeneral2.AutoSize = True
        Me.lbllocaleapgeneral2.Location = New System.Drawing.Point(20, 53)
        Me.lbllocaleapgeneral2.Name = "lbllocaleapgeneral2"
        '
        'lbllocaleapgeneral1
        '
        Me.lbllocaleapgeneral1.AutoSize = True
        Me.lbllocaleapgeneral1.Location = New System.Drawing.Point(20, 15)
        Me.lbllocaleapgeneral1.Name = "lbllocaleapgeneral1"
        '
        'cboeapgeneral1
        '
        Me.cboeapgeneral1.Location = New System.Drawing.Point(290, 226)
        Me.cboeapgeneral1.Name = "cboeapgeneral1"
        Me.cboeapgeneral1.Size = New System.Drawing.Size(150, 22)
        '
        'chkeapgeneral1
        '
        Me.chkeapgeneral1.AutoSize = True
        Me.chkeapgeneral1.Location = New System.Drawing.Point(290, 200)
        Me.chkeapgeneral1.Name = "chkeapgeneral1"
        Me.chkeapgeneral1.Text = ""
        '
        'lbllocaleapgeneral11
        '
        Me.lbllocaleapgeneral11.AutoSize = True
        Me.lbllocaleapgeneral11.Location = New System.Drawing.Point(20, 310)
        Me.lbllocaleapgeneral11.Name = "lbllocaleapgeneral11"
        '
        'lblmonitortext4
        '
        Me.lblmonitortext4.AutoSize = True
        Me.lblmonitortext4.Location = New System.Drawing.Point(300, 50)
        Me.lblmonitortext4.Name = "lblmonitortext4"
        Me.lblmonitortext4.Text = "[Change Filter]"
        '
        'lblmonitortext5
        '
        Me.lblmonitortext5.AutoSize = True
        Me.lblmonitortext5.Location = New System.Drawing.Point(410, 50)
        Me.lblmonitortext5.Name = "lblmonitortext5"
        Me.lblmonitortext5.Text = "[Clear Filter]"
        '
        'lblmonitortext3
        '
        Me.lblmonitortext3.AutoSize = True
        Me.lblmonitortext3.Location = New System.Drawing.Point(20, 120)
        Me.lblmonitortext3.Name = "lblmonitortext3"
        '
        'lblmonitortext2
        '
        Me.lblmonitortext2.AutoSize = True
        Me.lblmonitortext2.Location = New System.Drawing.Point(20, 78)
        Me.lblmonitortext2.Name = "lblmonitortext2"
        '
        'lblmonitortext1
        '
        Me.lblmonitortext1.AutoSize = True
        Me.lblmonitortext1.Location = New System.Drawing.Point(20, 50)
        Me.lblmonitortext1.Name = "lblmonitortext1"
        '
        'lblmonitortext
        '
        Me.lblmonitortext.AutoSize = True
        Me.lblmonitortext.Location = New System.Drawing.Point(20, 15)
        Me.lblmonitortext.Name = "lblmonitortext"
        '
        'butaddgroup
        '
        Me.butaddgroup.Location = New System.Drawing.Point(560, 10)
        Me.butaddgroup.Name = "butaddgroup"
        Me.butaddgroup.Size = New System.Drawing.Size(90, 29)
        '
        'buttelnetsshapply
        '
        Me.buttelnetsshapply.Location = New System.Drawing.Point(655, 10)
        Me.buttelnetsshapply.Name = "buttelnetsshapply"
        Me.buttelnetsshapply.Size = New System.Drawing.Size(90, 27)
        Me.buttelnetsshapply.Text = "Apply"
        '
        'cboallowsshsession
        '
        Me.cboallowsshsession.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboallowsshsession.Location = New System.Drawing.Point(260, 134)
        Me.cboallowsshsession.Name = "cboallowsshsession"
        Me.cboallowsshsession.Size = New System.Drawing.Size(150, 22)
        '
        'cboallowtelnetsesion
        '
        Me.cboallowtelnetsesion.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboallowtelnetsesion.Location = New System.Drawing.Point(260, 106)
        Me.cboallowtelnetsesion.Name = "cboallowtelnetsesion"
        Me.cboallowtelnetsesion.Size = New System.Drawing.Size(150, 22)
        '
        'cbomaxtelnetsession
        '
        Me.cbomaxtelnetsession.Location = New System.Drawing.Point(260, 78)
        Me.cbomaxtelnetsession.Name = "cbomaxtelnetsession"
        Me.cbomaxtelnetsession.Size = New System.Drawing.Size(150, 22)
        '
        'lblallowsshsession
        '
        Me.lblallowsshsession.AutoSize = True
        Me.lblallowsshsession.Location = New System.Drawing.Point(20, 137)
        Me.lblallowsshsession.Name = "lblallowsshsession"
        '
        'txttelnetlogintime
        '
        Me.txttelnetlogintime.Location = New System.Drawing.Point(260, 50)
        Me.txttelnetlogintime.Name = "txttelnetlogintime"
        Me.txttelnetlogintime.Size = New System.Drawing.Size(150, 22)
        '
        'lblallowtelnetsession
        '
        Me.lblallowtelnetsession.AutoSize = True
        Me.lblallowtelnetsession.Location = New System.Drawing.Point(20, 109)
        Me.lblallowtelnetsession.Name = "lblallowtelnetsession"
        '
        'lblmaxtelnetsessions
        '
        Me.lblmaxtelnetsessions.AutoSize = True
        Me.lblmaxtelnetsessions.Location = New System.Drawing.Point(20, 81)
        Me.lblmaxtelnetsessions.Name = "lblmaxtelnetsessions"
        '
        'lbltelnetlogintime
        '
        Me.lbltelnetlogintime.AutoSize = True
        Me.lbltelnetlogintime.Location = New System.Drawing.Point(20, 53)
        Me.lbltelnetlogintime.Name = "lbltelnetlogintime"
        '
        'lblmanagementtelnetssh
        '
        Me.lblmanagementtelnetssh.AutoSize = True
        Me.lblmanagementtelnetssh.Location = New System.Drawing.Point(20, 15)
        Me.lblmanagementtelnetssh.Name = "lblmanagementtelnetssh"
        Me.lblmanagementtelnetssh.Text = "Telnet-SSH Configuration"
        '
        'txtmulticast2
        '
        Me.txtmulticast2.Location = New System.Drawing.Point(260, 134)
        Me.txtmulticast2.Name = "txtmulticast2"
        Me.txtmulticast2.Size = New System.Drawing.Size(150, 22)
        '
        'txtmulticast1
        '
        Me.txtmulticast1.Location = New System.Drawing.Point(260, 106)
        Me.txtmulticast1.Name = "txtmulticast1"
        Me.txtmulticast1.Size = New System.Drawing.Size(150, 22)
        '
        'chkmulticast2
        '
        Me.chkmulticast2.AutoSize = True
        Me.chkmulticast2.Location = New System.Drawing.Point(260, 80)
        Me.chkmulticast2.Name = "chkmulticast2"
        Me.chkmulticast2.Text = "Enabled"
        '
        'chkmulticast1
        '
        Me.chkmulticast1.AutoSize = True
        Me.chkmulticast1.Location = New System.Drawing.Point(260, 52)
        Me.chkmulticast1.Name = "chkmulticast1"
        Me.chkmulticast1.Text = "Enabled"
        '
        'buttelnetsshnew
        '
        Me.buttelnetsshnew.Location = New System.Drawing.Point(560, 10)
        Me.buttelnetsshnew.Name = "buttelnetsshnew"
        Me.buttelnetsshnew.Size = New System.Drawing.Size(90, 27)
        Me.buttelnetsshnew.Text = "New"
        '
        'butcommsettimezone
        '
        Me.butcommsettimezone.Location = New System.Drawing.Point(670, 10)
        Me.butcommsettimezone.Name = "butcommsettimezone"
        Me.butcommsettimezone.Size = New System.Drawing.Size(110, 29)
        Me.butcommsettimezone.Text = "Set Timezone"
        '
        'butcommsetdatetime
        '
        Me.butcommsetdatetime.Location = New System.Drawing.Point(520, 10)
        Me.butcommsetdatetime.Name = "butcommsetdatetime"
        Me.butcommsetdatetime.Size = New System.Drawing.Size(140, 29)
        Me.butcommsetdatetime.Text = "Set Date and Time"
        '
        'lblcommsettime
        '
        Me.lblcommsettime.AutoSize = True
        Me.lblcommsettime.Location = New System.Drawing.Point(20, 15)
        Me.lblcommsettime.Name = "lblcommsettime"
        '
        'lblcommcurtime1
        '
        Me.lblcommcurtime1.AutoSize = True
        Me.lblcommcurtime1.Location = New System.Drawing.Point(176, 47)
        Me.lblcommcurtime1.Name = "lblcommcurtime1"
        '
        'lblcommdeltamins
        '
        Me.lblcommdeltamins.AutoSize = True
        Me.lblcommdeltamins.Location = New System.Drawing.Point(285, 348)
        Me.lblcommdeltamins.Name = "lblcommdeltamins"
        Me.lblcommdeltamins.Text = "mins"
        '
        'txtcommdeltamins
        '
        Me.txtcommdeltamins.Location = New System.Drawing.Point(325, 345)
        Me.txtcommdeltamins.Name = "txtcommdeltamins"
        Me.txtcommdeltamins.Size = New System.Drawing.Size(50, 22)
        '
        'txtcommdeltahours
        '
        Me.txtcommdeltahours.Location = New System.Drawing.Point(220, 345)
        Me.txtcommdeltahours.Name = "txtcommdeltahours"
        Me.txtcommdeltahours.Size = New System.Drawing.Size(50, 22)
        '
        'lblcommdeltahours
        '
        Me.lblcommdeltahours.AutoSize = True
        Me.lblcommdeltahours.Location = New System.Drawing.Point(176, 348)
        Me.lblcommdeltahours.Name = "lblcommdeltahours"
        Me.lblcommdeltahours.Text = "hours"
        '
        'txtcommseconds
        '
        Me.txtcommseconds.Location = New System.Drawing.Point(176, 285)
        Me.txtcommseconds.Name = "txtcommseconds"
        Me.txtcommseconds.Size = New System.Drawing.Size(120, 22)
        '
        'txtcommminutes
        '
        Me.txtcommminutes.Location = New System.Drawing.Point(176, 257)
        Me.txtcommminutes.Name = "txtcommminutes"
        Me.txtcommminutes.Size = New System.Drawing.Size(120, 22)
        '
        'cbocommhour
        '
        Me.cbocommhour.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cbocommhour.Location = New System.Drawing.Point(176, 229)
        Me.cbocommhour.Name = "cbocommhour"
        Me.cbocommhour.Size = New System.Drawing.Size(120, 22)
        '
        'txtcommyear
        '
        Me.txtcommyear.Location = New System.Drawing.Point(176, 169)
        Me.txtcommyear.Name = "txtcommyear"
        Me.txtcommyear.Size = New System.Drawing.Size(120, 22)
        '
        'cbocommday
        '
        Me.cbocommday.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cbocommday.Location = New System.Drawing.Point(176, 141)
        Me.cbocommday.Name = "cbocommday"
        Me.cbocommday.Size = New System.Drawing.Size(120, 22)
        '
        'cbocommmonth
        '
        Me.cbocommmonth.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"})
        Me.cbocommmonth.Location = New System.Drawing.Point(176, 113)
        Me.cbocommmonth.Name = "cbocommmonth"
        Me.cbocommmonth.Size = New System.Drawing.Size(120, 22)
        '
        'lblcommdelta
        '
        Me.lblcommdelta.AutoSize = True
        Me.lblcommdelta.Location = New System.Drawing.Point(20, 348)
        Me.lblcommdelta.Name = "lblcommdelta"
        Me.lblcommdelta.Text = "Delta"
        '
        'lblcommtimezone
        '
        Me.lblcommtimezone.AutoSize = True
        Me.lblcommtimezone.Location = New System.Drawing.Point(20, 320)
        Me.lblcommtimezone.Name = "lblcommtimezone"
        '
        'lblcommseconds
        '
        Me.lblcommseconds.AutoSize = True
        Me.lblcommseconds.Location = New System.Drawing.Point(20, 288)
        Me.lblcommseconds.Name = "lblcommseconds"
        Me.lblcommseconds.Text = "Seconds"
        '
        'lblcommminutes
        '
        Me.lblcommminutes.AutoSize = True
        Me.lblcommminutes.Location = New System.Drawing.Point(20, 260)
        Me.lblcommminutes.Name = "lblcommminutes"
        '
        'lblcommhour
        '
        Me.lblcommhour.AutoSize = True
        Me.lblcommhour.Location = New System.Drawing.Point(20, 232)
        Me.lblcommhour.Name = "lblcommhour"
        '
        'lblcommtime
        '
        Me.lblcommtime.AutoSize = True
        Me.lblcommtime.Location = New System.Drawing.Point(20, 204)
        Me.lblcommtime.Name = "lblcommtime"
        '
        'lblcommyear
        '
        Me.lblcommyear.AutoSize = True
        Me.lblcommyear.Location = New System.Drawing.Point(20, 172)
        Me.lblcommyear.Name = "lblcommyear"
        Me.lblcommyear.Text = "Year"
        '
        'lblcommday
        '
        Me.lblcommday.AutoSize = True
        Me.lblcommday.Location = New System.Drawing.Point(20, 144)
        Me.lblcommday.Name = "lblcommday"
        Me.lblcommday.Text = "Day"
        '
        'lblcommmonth
        '
        Me.lblcommmonth.AutoSize = True
        Me.lblcommmonth.Location = New System.Drawing.Point(20, 116)
        Me.lblcommmonth.Name = "lblcommmonth"
        '
        'lblcommdate
        '
        Me.lblcommdate.AutoSize = True
        Me.lblcommdate.Location = New System.Drawing.Point(20, 88)
        Me.lblcommdate.Name = "lblcommdate"
        '
        'lblcommcurtime
        '
        Me.lblcommcurtime.AutoSize = True
        Me.lblcommcurtime.Location = New System.Drawing.Point(20, 47)
        Me.lblcommcurtime.Name = "lblcommcurtime"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(560, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 27)
        Me.Button1.Text = "Apply"
        '
        'lblmgmtparity
        '
        Me.lblmgmtparity.AutoSize = True
        Me.lblmgmtparity.Location = New System.Drawing.Point(20, 193)
        Me.lblmgmtparity.Name = "lblmgmtparity"
        '
        'lblmgmtstopbits
        '
        Me.lblmgmtstopbits.AutoSize = True
        Me.lblmgmtstopbits.Location = New System.Drawing.Point(20, 165)
        Me.lblmgmtstopbits.Name = "lblmgmtstopbits"
        '
        'lblflowcontrol
        '
        Me.lblflowcontrol.AutoSize = True
        Me.lblflowcontrol.Location = New System.Drawing.Point(20, 137)
        Me.lblflowcontrol.Name = "lblflowcontrol"
        '
        'lblcharactersize
        '
        Me.lblcharactersize.AutoSize = True
        Me.lblcharactersize.Location = New System.Drawing.Point(20, 109)
        Me.lblcharactersize.Name = "lblcharactersize"
        '
        'cbobaudrate
        '
        Me.cbobaudrate.Location = New System.Drawing.Point(265, 78)
        Me.cbobaudrate.Name = "cbobaudrate"
        Me.cbobaudrate.Size = New System.Drawing.Size(100, 22)
        '
        'lblbaudrate
        '
        Me.lblbaudrate.AutoSize = True
        Me.lblbaudrate.Location = New System.Drawing.Point(20, 81)
        Me.lblbaudrate.Name = "lblbaudrate"
        Me.lblbaudrate.Text = "Baud Rate (bps)"
        '
        'txtserportlogintimeout
        '
        Me.txtserportlogintimeout.Location = New System.Drawing.Point(265, 50)
        Me.txtserportlogintimeout.Name = "txtserportlogintimeout"
        Me.txtserportlogintimeout.Size = New System.Drawing.Size(100, 22)
        '
        'lblserportlogintimeout
        '
        Me.lblserportlogintimeout.AutoSize = True
        Me.lblserportlogintimeout.Location = New System.Drawing.Point(20, 53)
        Me.lblserportlogintimeout.Name = "lblserportlogintimeout"
        Me.lblserportlogintimeout.Text = "Serial Port Login Timeout (seconds)"
        '
        'lblmgmtserialport
        '
        Me.lblmgmtserialport.AutoSize = True
        Me.lblmgmtserialport.Location = New System.Drawing.Point(20, 15)
        Me.lblmgmtserialport.Name = "lblmgmtserialport"
        Me.lblmgmtserialport.Text = "Serial Port Configuration"
        '
        'chksyslogtraceinfo
        '
        Me.chksyslogtraceinfo.AutoSize = True
        Me.chksyslogtraceinfo.Location = New System.Drawing.Point(200, 291)
        Me.chksyslogtraceinfo.Name = "chksyslogtraceinfo"
        Me.chksyslogtraceinfo.Text = ""
        '
        'chksyslogfileinfo
        '
        Me.chksyslogfileinfo.AutoSize = True
        Me.chksyslogfileinfo.Location = New System.Drawing.Point(200, 263)
        Me.chksyslogfileinfo.Name = "chksyslogfileinfo"
        Me.chksyslogfileinfo.Text = ""
        '
        'lblsyslogtraceinfo
        '
        Me.lblsyslogtraceinfo.AutoSize = True
        Me.lblsyslogtraceinfo.Location = New System.Drawing.Point(20, 292)
        Me.lblsyslogtraceinfo.Name = "lblsyslogtraceinfo"
        Me.lblsyslogtraceinfo.Text = "Trace Info"
        '
        'lblsyslogfileinfo
        '
        Me.lblsyslogfileinfo.AutoSize = True
        Me.lblsyslogfileinfo.Location = New System.Drawing.Point(20, 264)
        Me.lblsyslogfileinfo.Name = "lblsyslogfileinfo"
        Me.lblsyslogfileinfo.Text = "File Info"
        '
        'lblconsoleloglevel
        '
        Me.lblconsoleloglevel.AutoSize = True
        Me.lblconsoleloglevel.Location = New System.Drawing.Point(20, 236)
        Me.lblconsoleloglevel.Name = "lblconsoleloglevel"
        Me.lblconsoleloglevel.Text = "Console Log Level"
        '
        'lblmsgloginfo
        '
        Me.lblmsgloginfo.AutoSize = True
        Me.lblmsgloginfo.Location = New System.Drawing.Point(20, 183)
        Me.lblmsgloginfo.Name = "lblmsgloginfo"
        '
        'cboconsoleloglevel
        '
        Me.cboconsoleloglevel.Location = New System.Drawing.Point(200, 233)
        Me.cboconsoleloglevel.Name = "cboconsoleloglevel"
        Me.cboconsoleloglevel.Size = New System.Drawing.Size(150, 22)
        '
        'cbobufloglevel
        '
        Me.cbobufloglevel.Location = New System.Drawing.Point(200, 205)
        Me.cbobufloglevel.Name = "cbobufloglevel"
        Me.cbobufloglevel.Size = New System.Drawing.Size(150, 22)
        '
        'cbosyslogfacility
        '
        Me.cbosyslogfacility.Location = New System.Drawing.Point(200, 148)
        Me.cbosyslogfacility.Name = "cbosyslogfacility"
        Me.cbosyslogfacility.Size = New System.Drawing.Size(150, 22)
        '
        'cbosysloglevel
        '
        Me.cbosysloglevel.Location = New System.Drawing.Point(200, 120)
        Me.cbosysloglevel.Name = "cbosysloglevel"
        Me.cbosysloglevel.Size = New System.Drawing.Size(150, 22)
        '
        'lblbufloglevel
        '
        Me.lblbufloglevel.AutoSize = True
        Me.lblbufloglevel.Location = New System.Drawing.Point(20, 208)
        Me.lblbufloglevel.Name = "lblbufloglevel"
        '
        'lblsyslogfacility
        '
        Me.lblsyslogfacility.AutoSize = True
        Me.lblsyslogfacility.Location = New System.Drawing.Point(20, 151)
        Me.lblsyslogfacility.Name = "lblsyslogfacility"
        '
        'lblsysloglevel
        '
        Me.lblsysloglevel.AutoSize = True
        Me.lblsysloglevel.Location = New System.Drawing.Point(20, 123)
        Me.lblsysloglevel.Name = "lblsysloglevel"
        '
        'lblsyslogserver
        '
        Me.lblsyslogserver.AutoSize = True
        Me.lblsyslogserver.Location = New System.Drawing.Point(20, 80)
        Me.lblsyslogserver.Name = "lblsyslogserver"
        '
        'butsyslogapply
        '
        Me.butsyslogapply.Location = New System.Drawing.Point(655, 10)
        Me.butsyslogapply.Name = "butsyslogapply"
        Me.butsyslogapply.Size = New System.Drawing.Size(90, 27)
        '
        'butsyslogadd
        '
        Me.butsyslogadd.Location = New System.Drawing.Point(560, 10)
        Me.butsyslogadd.Name = "butsyslogadd"
        Me.butsyslogadd.Size = New System.Drawing.Size(90, 27)
        '
        'txtsyslogserveripaddress
        '
        Me.txtsyslogserveripaddress.Location = New System.Drawing.Point(200, 50)
        Me.txtsyslogserveripaddress.Name = "txtsyslogserveripaddress"
        Me.txtsyslogserveripaddress.Size = New System.Drawing.Size(150, 22)
        '
        'lblsyslogserveripaddress
        '
        Me.lblsyslogserveripaddress.AutoSize = True
        Me.lblsyslogserveripaddress.Location = New System.Drawing.Point(20, 53)
        Me.lblsyslogserveripaddress.Name = "lblsyslogserveripaddress"
        '
        'lblsysloginfo
        '
        Me.lblsysloginfo.AutoSize = True
        Me.lblsysloginfo.Location = New System.Drawing.Point(20, 15)
        Me.lblsysloginfo.Name = "lblsysloginfo"
        '
        'cbosnmpv3mode
        '
        Me.cbosnmpv3mode.Items.AddRange(New Object() {"Enable", "Disable"})
        Me.cbosnmpv3mode.Location = New System.Drawing.Point(253, 307)
        Me.cbosnmpv3mode.Name = "cbosnmpv3mode"
        Me.cbosnmpv3mode.Size = New System.Drawing.Size(100, 22)
        '
        'cbosnmpv2cmode
        '
        Me.cbosnmpv2cmode.Items.AddRange(New Object() {"Enable", "Disable"})
        Me.cbosnmpv2cmode.Location = New System.Drawing.Point(253, 279)
        Me.cbosnmpv2cmode.Name = "cbosnmpv2cmode"
        Me.cbosnmpv2cmode.Size = New System.Drawing.Size(100, 22)
        '
        'cbosnmpv1mode
        '
        Me.cbosnmpv1mode.Items.AddRange(New Object() {"Enable", "Disable"})
        Me.cbosnmpv1mode.Location = New System.Drawing.Point(253, 251)
        Me.cbosnmpv1mode.Name = "cbosnmpv1mode"
        Me.cbosnmpv1mode.Size = New System.Drawing.Size(100, 22)
        '
        'txtsnmptrapportnum
        '
        Me.txtsnmptrapportnum.Location = New System.Drawing.Point(253, 223)
        Me.txtsnmptrapportnum.Name = "txtsnmptrapportnum"
        Me.txtsnmptrapportnum.Size = New System.Drawing.Size(100, 22)
        '
        'txtsnmpcontact
        '
        Me.txtsnmpcontact.Location = New System.Drawing.Point(253, 113)
        Me.txtsnmpcontact.Name = "txtsnmpcontact"
        Me.txtsnmpcontact.Size = New System.Drawing.Size(206, 22)
        '
        'txtsnmplocation
        '
        Me.txtsnmplocation.Location = New System.Drawing.Point(253, 85)
        Me.txtsnmplocation.Name = "txtsnmplocation"
        Me.txtsnmplocation.Size = New System.Drawing.Size(206, 22)
        '
        'txtsnmpname
        '
        Me.txtsnmpname.Location = New System.Drawing.Point(253, 57)
        Me.txtsnmpname.Name = "txtsnmpname"
        Me.txtsnmpname.Size = New System.Drawing.Size(206, 22)
        '
        'butsnmpapply
        '
        Me.butsnmpapply.Location = New System.Drawing.Point(560, 10)
        Me.butsnmpapply.Name = "butsnmpapply"
        Me.butsnmpapply.Size = New System.Drawing.Size(90, 27)
        Me.butsnmpapply.Text = "Apply"
        '
        'lblsnmpv3mode
        '
        Me.lblsnmpv3mode.AutoSize = True
        Me.lblsnmpv3mode.Location = New System.Drawing.Point(20, 310)
        Me.lblsnmpv3mode.Name = "lblsnmpv3mode"
        Me.lblsnmpv3mode.Text = "SNMP v3 Mode"
        '
        'lblsnmpv2cmode
        '
        Me.lblsnmpv2cmode.AutoSize = True
        Me.lblsnmpv2cmode.Location = New System.Drawing.Point(20, 282)
        Me.lblsnmpv2cmode.Name = "lblsnmpv2cmode"
        Me.lblsnmpv2cmode.Text = "SNMP v2c Mode"
        '
        'lblsnmpv1mode
        '
        Me.lblsnmpv1mode.AutoSize = True
        Me.lblsnmpv1mode.Location = New System.Drawing.Point(20, 254)
        Me.lblsnmpv1mode.Name = "lblsnmpv1mode"
        Me.lblsnmpv1mode.Text = "SNMP v1 Mode"
        '
        'lblsnmptrapportnum
        '
        Me.lblsnmptrapportnum.AutoSize = True
        Me.lblsnmptrapportnum.Location = New System.Drawing.Point(20, 226)
        Me.lblsnmptrapportnum.Name = "lblsnmptrapportnum"
        Me.lblsnmptrapportnum.Text = "Trap Port Number"
        '
        'lblsnmpportnum
        '
        Me.lblsnmpportnum.AutoSize = True
        Me.lblsnmpportnum.Location = New System.Drawing.Point(20, 198)
        Me.lblsnmpportnum.Name = "lblsnmpportnum"
        Me.lblsnmpportnum.Text = "Port Number   161"
        '
        'lblsnmpsysobjectid
        '
        Me.lblsnmpsysobjectid.AutoSize = True
        Me.lblsnmpsysobjectid.Location = New System.Drawing.Point(20, 170)
        Me.lblsnmpsysobjectid.Name = "lblsnmpsysobjectid"
        Me.lblsnmpsysobjectid.Text = "System Object ID"
        '
        'lblsnmpsysdescription
        '
        Me.lblsnmpsysdescription.AutoSize = True
        Me.lblsnmpsysdescription.Location = New System.Drawing.Point(20, 142)
        Me.lblsnmpsysdescription.Name = "lblsnmpsysdescription"
        '
        'lblsnmpcontact
        '
        Me.lblsnmpcontact.AutoSize = True
        Me.lblsnmpcontact.Location = New System.Drawing.Point(20, 116)
        Me.lblsnmpcontact.Name = "lblsnmpcontact"
        '
        'lblsnmploc
        '
        Me.lblsnmploc.AutoSize = True
        Me.lblsnmploc.Location = New System.Drawing.Point(20, 88)
        Me.lblsnmploc.Name = "lblsnmploc"
        '
        'lblsnmpname
        '
        Me.lblsnmpname.AutoSize = True
        Me.lblsnmpname.Location = New System.Drawing.Point(20, 60)
        Me.lblsnmpname.Name = "lblsnmpname"
        '
        'lblsnmpsyssummary
        '
        Me.lblsnmpsyssummary.AutoSize = True
        Me.lblsnmpsyssummary.Location = New System.Drawing.Point(20, 15)
        Me.lblsnmpsyssummary.Name = "lblsnmpsyssummary"
        '
        'lblcontkeepaliveinterval
        '
        Me.lblcontkeepaliveinterval.AutoSize = True
        Me.lblcontkeepaliveinterval.Location = New System.Drawing.Point(290, 87)
        Me.lblcontkeepaliveinterval.Name = "lblcontkeepaliveinterval"
        Me.lblcontkeepaliveinterval.Text = "seconds"
        '
        'chkmulticastmessaging
        '
        Me.chkmulticastmessaging.AutoSize = True
        Me.chkmulticastmessaging.Location = New System.Drawing.Point(253, 59)
        Me.chkmulticastmessaging.Name = "chkmulticastmessaging"
        Me.chkmulticastmessaging.Text = "Enabled"
        '
        'butmediastreamgeneral
        '
        Me.butmediastreamgeneral.Location = New System.Drawing.Point(560, 10)
        Me.butmediastreamgeneral.Name = "butmediastreamgeneral"
        Me.butmediastreamgeneral.Size = New System.Drawing.Size(90, 27)
        '
        'txtsessionannnote
        '
        Me.txtsessionannnote.Location = New System.Drawing.Point(220, 282)
        Me.txtsessionannnote.Name = "txtsessionannnote"
        Me.txtsessionannnote.Size = New System.Drawing.Size(200, 22)
        '
        'txtsessionannphone
        '
        Me.txtsessionannphone.Location = New System.Drawing.Point(220, 254)
        Me.txtsessionannphone.Name = "txtsessionannphone"
        Me.txtsessionannphone.Size = New System.Drawing.Size(200, 22)
        '
        'txtsessionannemail
        '
        Me.txtsessionannemail.Location = New System.Drawing.Point(220, 226)
        Me.txtsessionannemail.Name = "txtsessionannemail"
        Me.txtsessionannemail.Size = New System.Drawing.Size(200, 22)
        '
        'txtsessionannurl
        '
        Me.txtsessionannurl.Location = New System.Drawing.Point(220, 198)
        Me.txtsessionannurl.Name = "txtsessionannurl"
        Me.txtsessionannurl.Size = New System.Drawing.Size(200, 22)
        '
        'lblsessionannnote
        '
        Me.lblsessionannnote.AutoSize = True
        Me.lblsessionannnote.Location = New System.Drawing.Point(20, 285)
        Me.lblsessionannnote.Name = "lblsessionannnote"
        '
        'lblsessionannphone
        '
        Me.lblsessionannphone.AutoSize = True
        Me.lblsessionannphone.Location = New System.Drawing.Point(20, 257)
        Me.lblsessionannphone.Name = "lblsessionannphone"
        '
        'lblsessionannemail
        '
        Me.lblsessionannemail.AutoSize = True
        Me.lblsessionannemail.Location = New System.Drawing.Point(20, 229)
        Me.lblsessionannemail.Name = "lblsessionannemail"
        '
        'lblsessionannurl
        '
        Me.lblsessionannurl.AutoSize = True
        Me.lblsessionannurl.Location = New System.Drawing.Point(20, 201)
        Me.lblsessionannurl.Name = "lblsessionannurl"
        '
        'chksessionannstate
        '
        Me.chksessionannstate.AutoSize = True
        Me.chksessionannstate.Location = New System.Drawing.Point(220, 172)
        Me.chksessionannstate.Name = "chksessionannstate"
        '
        'lblsessionannstate
        '
        Me.lblsessionannstate.AutoSize = True
        Me.lblsessionannstate.Location = New System.Drawing.Point(20, 173)
        Me.lblsessionannstate.Name = "lblsessionannstate"
        '
        'lblsessionmessage
        '
        Me.lblsessionmessage.AutoSize = True
        Me.lblsessionmessage.Location = New System.Drawing.Point(20, 128)
        Me.lblsessionmessage.Name = "lblsessionmessage"
        '
        'chkmulticastdirectfeature
        '
        Me.chkmulticastdirectfeature.AutoSize = True
        Me.chkmulticastdirectfeature.Location = New System.Drawing.Point(220, 52)
        Me.chkmulticastdirectfeature.Name = "chkmulticastdirectfeature"
        Me.chkmulticastdirectfeature.Text = "Enabled"
        '
        'lblmulticastdirectfeature
        '
        Me.lblmulticastdirectfeature.AutoSize = True
        Me.lblmulticastdirectfeature.Location = New System.Drawing.Point(20, 53)
        Me.lblmulticastdirectfeature.Name = "lblmulticastdirectfeature"
        '
        'lblmediastreamgeneral
        '
        Me.lblmediastreamgeneral.AutoSize = True
        Me.lblmediastreamgeneral.Location = New System.Drawing.Point(20, 15)
        Me.lblmediastreamgeneral.Name = "lblmediastreamgeneral"
        '
        'lblpriorityorder1
        '
        Me.lblpriorityorder1.AutoSize = True
        Me.lblpriorityorder1.Location = New System.Drawing.Point(20, 215)
        Me.lblpriorityorder1.Name = "lblpriorityorder1"
        '
        'butpriorityorderapply
        '
        Me.butpriorityorderapply.Location = New System.Drawing.Point(560, 10)
        Me.butpriorityorderapply.Name = "butpriorityorderapply"
        Me.butpriorityorderapply.Size = New System.Drawing.Size(90, 27)
        Me.butpriorityorderapply.Text = "Apply"
        '
        'butpriorityorder4
        '
        Me.butpriorityorder4.Location = New System.Drawing.Point(425, 150)
        Me.butpriorityorder4.Name = "butpriorityorder4"
        Me.butpriorityorder4.Size = New System.Drawing.Size(70, 27)
        Me.butpriorityorder4.Text = "Down"
        '
        'butpriorityorder3
        '
        Me.butpriorityorder3.Location = New System.Drawing.Point(425, 115)
        Me.butpriorityorder3.Name = "butpriorityorder3"
        Me.butpriorityorder3.Size = New System.Drawing.Size(70, 27)
        Me.butpriorityorder3.Text = "Up"
        '
        'butpriorityorder2
        '
        Me.butpriorityorder2.Location = New System.Drawing.Point(185, 150)
        Me.butpriorityorder2.Name = "butpriorityorder2"
        Me.butpriorityorder2.Size = New System.Drawing.Size(60, 27)
        Me.butpriorityorder2.Text = "<"
        '
        'butpriorityorder1
        '
        Me.butpriorityorder1.Location = New System.Drawing.Point(185, 115)
        Me.butpriorityorder1.Name = "butpriorityorder1"
        Me.butpriorityorder1.Size = New System.Drawing.Size(60, 27)
        Me.butpriorityorder1.Text = ">"
        '
        'lstpriorityorder2
        '
        Me.lstpriorityorder2.Location = New System.Drawing.Point(260, 100)
        Me.lstpriorityorder2.Name = "lstpriorityorder2"
        Me.lstpriorityorder2.Size = New System.Drawing.Size(150, 100)
        '
        'lstpriorityorder1
        '
        Me.lstpriorityorder1.Location = New System.Drawing.Point(20, 100)
        Me.lstpriorityorder1.Name = "lstpriorityorder1"
        Me.lstpriorityorder1.Size = New System.Drawing.Size(150, 100)
        '
        'blpriorityorderauthentication1
        '
        Me.blpriorityorderauthentication1.AutoSize = True
        Me.blpriorityorderauthentication1.Location = New System.Drawing.Point(260, 80)
        Me.blpriorityorderauthentication1.Name = "blpriorityorderauthentication1"
        Me.blpriorityorderauthentication1.Text = "Order Used for Authentication"
        '
        'lblpriorityordernotused
        '
        Me.lblpriorityordernotused.AutoSize = True
        Me.lblpriorityordernotused.Location = New System.Drawing.Point(20, 80)
        Me.lblpriorityordernotused.Name = "lblpriorityordernotused"
        Me.lblpriorityordernotused.Text = "Not Used"
        '
        'lblpriorityorderauthentication
        '
        Me.lblpriorityorderauthentication.AutoSize = True
        Me.lblpriorityorderauthentication.Location = New System.Drawing.Point(20, 50)
        Me.lblpriorityorderauthentication.Name = "lblpriorityorderauthentication"
        '
        'lblpriorityorder
        '
        Me.lblpriorityorder.AutoSize = True
        Me.lblpriorityorder.Location = New System.Drawing.Point(20, 15)
        Me.lblpriorityorder.Name = "lblpriorityorder"
        '
        'lblappolicies11
        '
        Me.lblappolicies11.AutoSize = True
        Me.lblappolicies11.Location = New System.Drawing.Point(32, 402)
        Me.lblappolicies11.Name = "lblappolicies11"
        '
        'butappolicysearch
        '
        Me.butappolicysearch.Location = New System.Drawing.Point(310, 356)
        Me.butappolicysearch.Name = "butappolicysearch"
        Me.butappolicysearch.Size = New System.Drawing.Size(90, 27)
        Me.butappolicysearch.Text = "Search"
        '
        'txtappolicy1
        '
        Me.txtappolicy1.Location = New System.Drawing.Point(150, 358)
        Me.txtappolicy1.Name = "txtappolicy1"
        Me.txtappolicy1.Size = New System.Drawing.Size(150, 22)
        '
        'lblappolicies10
        '
        Me.lblappolicies10.AutoSize = True
        Me.lblappolicies10.Location = New System.Drawing.Point(31, 361)
        Me.lblappolicies10.Name = "lblappolicies10"
        '
        'lblappolicies9
        '
        Me.lblappolicies9.AutoSize = True
        Me.lblappolicies9.Location = New System.Drawing.Point(31, 313)
        Me.lblappolicies9.Name = "lblappolicies9"
        '
        'lblappolicies8
        '
        Me.lblappolicies8.AutoSize = True
        Me.lblappolicies8.Location = New System.Drawing.Point(20, 235)
        Me.lblappolicies8.Name = "lblappolicies8"
        Me.lblappolicies8.Text = ""
        '
        'chkappolicies5
        '
        Me.chkappolicies5.AutoSize = True
        Me.chkappolicies5.Location = New System.Drawing.Point(310, 207)
        Me.chkappolicies5.Name = "chkappolicies5"
        Me.chkappolicies5.Text = ""
        '
        'chkappolicies4
        '
        Me.chkappolicies4.AutoSize = True
        Me.chkappolicies4.Location = New System.Drawing.Point(310, 179)
        Me.chkappolicies4.Name = "chkappolicies4"
        Me.chkappolicies4.Text = ""
        '
        'chkappolicies3
        '
        Me.chkappolicies3.AutoSize = True
        Me.chkappolicies3.Location = New System.Drawing.Point(310, 151)
        Me.chkappolicies3.Name = "chkappolicies3"
        Me.chkappolicies3.Text = ""
        '
        'chkappolicies2
        '
        Me.chkappolicies2.AutoSize = True
        Me.chkappolicies2.Location = New System.Drawing.Point(310, 123)
        Me.chkappolicies2.Name = "chkappolicies2"
        Me.chkappolicies2.Text = ""
        '
        'chkappolicies1
        '
        Me.chkappolicies1.AutoSize = True
        Me.chkappolicies1.Location = New System.Drawing.Point(310, 95)
        Me.chkappolicies1.Name = "chkappolicies1"
        Me.chkappolicies1.Text = ""
        '
        'lblappolicies7
        '
        Me.lblappolicies7.AutoSize = True
        Me.lblappolicies7.Location = New System.Drawing.Point(20, 207)
        Me.lblappolicies7.Name = "lblappolicies7"
        '
        'lblappolicies6
        '
        Me.lblappolicies6.AutoSize = True
        Me.lblappolicies6.Location = New System.Drawing.Point(20, 179)
        Me.lblappolicies6.Name = "lblappolicies6"
        '
        'lblappolicies5
        '
        Me.lblappolicies5.AutoSize = True
        Me.lblappolicies5.Location = New System.Drawing.Point(20, 151)
        Me.lblappolicies5.Name = "lblappolicies5"
        '
        'lblappolicies4
        '
        Me.lblappolicies4.AutoSize = True
        Me.lblappolicies4.Location = New System.Drawing.Point(20, 123)
        Me.lblappolicies4.Name = "lblappolicies4"
        '
        'lblappolicies3
        '
        Me.lblappolicies3.AutoSize = True
        Me.lblappolicies3.Location = New System.Drawing.Point(20, 95)
        Me.lblappolicies3.Name = "lblappolicies3"
        '
        'lblappolicies2
        '
        Me.lblappolicies2.AutoSize = True
        Me.lblappolicies2.Location = New System.Drawing.Point(20, 48)
        Me.lblappolicies2.Name = "lblappolicies2"
        '
        'butappolicyadd
        '
        Me.butappolicyadd.Location = New System.Drawing.Point(665, 10)
        Me.butappolicyadd.Name = "butappolicyadd"
        Me.butappolicyadd.Size = New System.Drawing.Size(90, 29)
        '
        'butappolicyapply
        '
        Me.butappolicyapply.Location = New System.Drawing.Point(560, 10)
        Me.butappolicyapply.Name = "butappolicyapply"
        Me.butappolicyapply.Size = New System.Drawing.Size(100, 29)
        '
        'lblappolicies1
        '
        Me.lblappolicies1.AutoSize = True
        Me.lblappolicies1.Location = New System.Drawing.Point(20, 15)
        Me.lblappolicies1.Name = "lblappolicies1"
        '
        'lblappolicies12
        '
        Me.lblappolicies12.AutoSize = True
        Me.lblappolicies12.Location = New System.Drawing.Point(20, 450)
        Me.lblappolicies12.Name = "lblappolicies12"
        '
        'tblcontent
        '
        Me.tblcontent.Name = "tblcontent"
        Me.tblcontent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblcontent.ColumnCount = 1
        Me.tblcontent.RowCount = 2
        Me.tblcontent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblcontent.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tblcontent.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblcontent.Controls.Add(Me.panelnav4, 0, 1)
        Me.tblcontent.Controls.Add(Me.piccontroller, 0, 0)
        '
        'panelnav4
        '
        Me.panelnav4.Name = "panelnav4"
        Me.panelnav4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelnav4.AutoScroll = True
        Me.panelnav4.Controls.Add(Me.Label1)
        Me.panelnav4.Controls.Add(Me.Label3)
        Me.panelnav4.Controls.Add(Me.lblcontrollersummary)
        Me.panelnav4.Controls.Add(Me.TextBox6)
        Me.panelnav4.Controls.Add(Me.TextBox5)
        Me.panelnav4.Controls.Add(Me.TextBox4)
        Me.panelnav4.Controls.Add(Me.TextBox3)
        Me.panelnav4.Controls.Add(Me.TextBox2)
        Me.panelnav4.Controls.Add(Me.Label7)
        Me.panelnav4.Controls.Add(Me.Label6)
        Me.panelnav4.Controls.Add(Me.Label5)
        Me.panelnav4.Controls.Add(Me.Label4)
        Me.panelnav4.Controls.Add(Me.Label26)
        '
        'piccontroller
        '
        Me.piccontroller.Name = "piccontroller"
        Me.piccontroller.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Controller Summary"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(420, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Access Point Summary"
        '
        'lblcontrollersummary
        '
        Me.lblcontrollersummary.AutoSize = True
        Me.lblcontrollersummary.Location = New System.Drawing.Point(20, 35)
        Me.lblcontrollersummary.Name = "lblcontrollersummary"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(420, 395)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Multiline = True
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(300, 60)
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(420, 275)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Multiline = True
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(300, 60)
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(420, 155)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Multiline = True
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(300, 60)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(420, 35)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Multiline = True
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(300, 60)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(20, 275)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Multiline = True
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(300, 60)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(420, 370)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Most Recent Traps"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(420, 250)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Top WLANs"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(420, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Client Summary"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Rogue Summary"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 480)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = ""
        '
        'Column2
        '
        Me.Column2.HeaderText = "WLAN ID"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 70
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Type"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Profile Name"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 140
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "WLAN SSID"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 140
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Admin Status"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 100
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Security Policies"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 220
        Me.Column7.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Interface Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "VLAN Identifier"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "IP Address"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Interface Type"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Profile Name"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 150
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 400
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "AP Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "AP Model"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 70
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "AP MAC"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 70
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "AP Up Time"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 75
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Admin Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 80
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Operational Status"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 110
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Port"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 40
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "AP Mode"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 60
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "Certificate Type"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 100
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.HeaderText = "OEAP Mode"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 75
        Me.Column10.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "Primary Controller"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 110
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.HeaderText = "Secondary Controller"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 125
        Me.Column12.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Network User"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 80
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Management"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 80
        '
        'DataGridViewLinkColumn1
        '
        Me.DataGridViewLinkColumn1.HeaderText = "Server Index"
        Me.DataGridViewLinkColumn1.Name = "DataGridViewLinkColumn1"
        Me.DataGridViewLinkColumn1.Width = 75
        Me.DataGridViewLinkColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Server Address"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 100
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Port"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 40
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "IPSec"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 50
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Admin Status"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 80
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewLinkColumn4
        '
        Me.DataGridViewLinkColumn4.HeaderText = "Server Index"
        Me.DataGridViewLinkColumn4.Name = "DataGridViewLinkColumn4"
        Me.DataGridViewLinkColumn4.Width = 75
        Me.DataGridViewLinkColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Server Address"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 95
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Simple Bind"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 72
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Port"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 35
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Server State"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 72
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.HeaderText = "Network User"
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        Me.DataGridViewCheckBoxColumn7.Width = 80
        '
        'DataGridViewLinkColumn5
        '
        Me.DataGridViewLinkColumn5.HeaderText = "Server Index"
        Me.DataGridViewLinkColumn5.Name = "DataGridViewLinkColumn5"
        Me.DataGridViewLinkColumn5.Width = 75
        Me.DataGridViewLinkColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Server Address"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 110
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Port"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 45
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "IPSec"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 55
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Admin Status"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 80
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewLinkColumn2
        '
        Me.DataGridViewLinkColumn2.HeaderText = "Profile Name"
        Me.DataGridViewLinkColumn2.Name = "DataGridViewLinkColumn2"
        Me.DataGridViewLinkColumn2.Width = 150
        Me.DataGridViewLinkColumn2.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "LEAP"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 70
        Me.DataGridViewCheckBoxColumn3.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "EAP-FAST"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Width = 80
        Me.DataGridViewCheckBoxColumn4.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = "EAP-TLS"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Width = 80
        Me.DataGridViewCheckBoxColumn5.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = "PEAP"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Width = 70
        Me.DataGridViewCheckBoxColumn6.ReadOnly = True
        '
        'DataGridViewLinkColumn3
        '
        Me.DataGridViewLinkColumn3.HeaderText = "User Name"
        Me.DataGridViewLinkColumn3.Name = "DataGridViewLinkColumn3"
        Me.DataGridViewLinkColumn3.Width = 120
        Me.DataGridViewLinkColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "WLAN Profile"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 120
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Guest User"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 80
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 180
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Server Index"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 75
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Server Address"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 130
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Port"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 50
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Admin Status"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Width = 90
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "MAC Address"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Profile Name"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Interface"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "IP Address"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'frmwirelesssimulator
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1300, 780)
        Me.Controls.Add(Me.tblmain)
        Me.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Name = "frmwirelesssimulator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wireless LAN Controller Simulator"
        CType(Me.dgwlans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgcontrollerinterface, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgqosprofile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgwirelssallaps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgradiusserver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgldap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgradiusacc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dglocaleap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dglocalnetusers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgtacacs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgsecmacfilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelnav4.ResumeLayout(False)
        Me.tblcontent.ResumeLayout(False)
        Me.paneltacacsnew.ResumeLayout(False)
        Me.panellocalnetusers1.ResumeLayout(False)
        Me.paneleap1.ResumeLayout(False)
        Me.panelradiusauthentication.ResumeLayout(False)
        Me.panelinterfaceedit.ResumeLayout(False)
        Me.panelwlansadvanced.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.tabwlansecurity.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.tabwlan.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panelmonitormain.ResumeLayout(False)
        Me.panelwireless.ResumeLayout(False)
        Me.panelappolicies.ResumeLayout(False)
        Me.paneleapgeneral.ResumeLayout(False)
        Me.panelpriorityorder.ResumeLayout(False)
        Me.panelmediastream.ResumeLayout(False)
        Me.panelsnmpsyssummary.ResumeLayout(False)
        Me.panelsyslog.ResumeLayout(False)
        Me.panelmgmtserialport.ResumeLayout(False)
        Me.panelcommsettime.ResumeLayout(False)
        Me.panelmanagment.ResumeLayout(False)
        Me.panelmonitor.ResumeLayout(False)
        Me.panelsecuritymacfilter.ResumeLayout(False)
        Me.paneltacacs.ResumeLayout(False)
        Me.panelwebauth.ResumeLayout(False)
        Me.panellocalnetusers.ResumeLayout(False)
        Me.panellocaleap.ResumeLayout(False)
        Me.panelradius.ResumeLayout(False)
        Me.panelcontroller.ResumeLayout(False)
        Me.panelcommands.ResumeLayout(False)
        Me.panelsecurity.ResumeLayout(False)
        Me.panelqosprofiles.ResumeLayout(False)
        Me.panelwlannew.ResumeLayout(False)
        Me.tblwlans.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.panelnav5.ResumeLayout(False)
        Me.panelnav2.ResumeLayout(False)
        Me.panelnav1.ResumeLayout(False)
        Me.panelnav3.ResumeLayout(False)
        Me.tblmain.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
