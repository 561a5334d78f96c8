<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEditor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Pane_DeskTop = New System.Windows.Forms.Panel
        Me.Button_ITEM = New System.Windows.Forms.Button
        Me.Button_MOB = New System.Windows.Forms.Button
        Me.Button_MOBSK = New System.Windows.Forms.Button
        Me.Button_OPTION = New System.Windows.Forms.Button
        Me.TabControl_Editor = New System.Windows.Forms.TabControl
        Me.TabPage_ITEM = New System.Windows.Forms.TabPage
        Me.TabPage_MOB = New System.Windows.Forms.TabPage
        Me.TabPage_MOBSK = New System.Windows.Forms.TabPage
        Me.TabPage_OPTION = New System.Windows.Forms.TabPage
        Me.GroupBox_ITEMList = New System.Windows.Forms.GroupBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.ComboBox_ITEMFilter = New System.Windows.Forms.ComboBox
        Me.TextBox_ITEMFilter = New System.Windows.Forms.TextBox
        Me.ListBox_Item = New System.Windows.Forms.ListBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.ComboBox_ITEMObject = New System.Windows.Forms.ComboBox
        Me.TextBox_ITEMObject = New System.Windows.Forms.TextBox
        Me.Button_ITEMObjectSure = New System.Windows.Forms.Button
        Me.GroupBox_ITEMINFO = New System.Windows.Forms.GroupBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.TextBox_ITEMID = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.TextBox_ITEMEName = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.TextBox_ITEMJName = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.TextBox_ITEMType = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox_ITEMPrice = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.TextBox_ITEMSell = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextBox_ITEMWeight = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.TextBox_ITEMATK = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.TextBox_ITEMDEF = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.TextBox_ITEMRange = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.TextBox_ITEMSlot = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox_ITEMJob = New System.Windows.Forms.TextBox
        Me.Label_ITEMUpper = New System.Windows.Forms.Label
        Me.TextBox_ITEMUpper = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.TextBox_ITEMGender = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.TextBox_ITEMLoc = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.TextBox_ITEMwLV = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.TextBox_ITEMeLV = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.TextBox_ITEMRefine = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.TextBox_ITEMView = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.TextBox_ITEMScript = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.TextBox_ITEMEquip_Script = New System.Windows.Forms.TextBox
        Me.Label_ITEMUnequip_Script = New System.Windows.Forms.Label
        Me.TextBox_ITEMUnequip_Script = New System.Windows.Forms.TextBox
        Me.Button_ITEMAppend = New System.Windows.Forms.Button
        Me.Button_ITEMModify = New System.Windows.Forms.Button
        Me.Button_ITEMDelete = New System.Windows.Forms.Button
        Me.Button_ITEMSave = New System.Windows.Forms.Button
        Me.GroupBox_ITEMDropList = New System.Windows.Forms.GroupBox
        Me.ListBox_ItemDrop = New System.Windows.Forms.ListBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.ComboBox_DropObject = New System.Windows.Forms.ComboBox
        Me.TextBox_DropObject = New System.Windows.Forms.TextBox
        Me.Button_DropObjectSure = New System.Windows.Forms.Button
        Me.GroupBox_ITEMOther = New System.Windows.Forms.GroupBox
        Me.RichTextBox_itemdesctable = New System.Windows.Forms.RichTextBox
        Me.Button_Inputidnum2itemdesctable = New System.Windows.Forms.Button
        Me.Button_Outputidnum2itemdesctable = New System.Windows.Forms.Button
        Me.Button_ITEMDesc = New System.Windows.Forms.Button
        Me.Button_SCHEmptyDesc = New System.Windows.Forms.Button
        Me.Button_DescHelp = New System.Windows.Forms.Button
        Me.Button_OutputITEMDATA = New System.Windows.Forms.Button
        Me.GroupBox_MOBList = New System.Windows.Forms.GroupBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.ComboBox_MOBFilter = New System.Windows.Forms.ComboBox
        Me.TextBox_MOBFilter = New System.Windows.Forms.TextBox
        Me.ListBox_Mob = New System.Windows.Forms.ListBox
        Me.GroupBox_MOBBASEINFO = New System.Windows.Forms.GroupBox
        Me.Label_MOB = New System.Windows.Forms.Label
        Me.TextBox_MOBID = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox_MOBName = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox_MOBKName = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox_MOBIName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox_MOBLV = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox_MOBHP = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox_MOBSP = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox_MOBEXP = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox_MOBJEXP = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox_MOBRange1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox_MOBATK1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox_MOBATK2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox_MOBDEF = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox_MOBMDEF = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox_MOBSTR = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox_MOBAGI = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox_MOBVIT = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox_MOBINT = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox_MOBDEX = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.TextBox_MOBLUK = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox_MOBRange2 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TextBox_MOBRange3 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TextBox_MOBScale = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox_MOBRace = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox_MOBElement = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox_MOBMode = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox_MOBSpeed = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox_MOBADelay = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox_MOBaMotion = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox_MOBdMotion = New System.Windows.Forms.TextBox
        Me.Button_MOBAppend = New System.Windows.Forms.Button
        Me.Button_MOBModify = New System.Windows.Forms.Button
        Me.Button_MOBDelete = New System.Windows.Forms.Button
        Me.Button_MOBSave = New System.Windows.Forms.Button
        Me.GroupBox_MOBDrop = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop1id = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop1per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop1Name = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop2id = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop2per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop2Name = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop3id = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop3per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop3Name = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop4id = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop4per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop4Name = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop5id = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop5per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop5Name = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop6id = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop6per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop6Name = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop7id = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop7per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop7Name = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop8id = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop8per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop8Name = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop9id = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TextBox_MOBDrop9per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDrop9Name = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TextBox_MOBDropCardid = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TextBox_MOBDropCardper = New System.Windows.Forms.TextBox
        Me.TextBox_MOBDropCardName = New System.Windows.Forms.TextBox
        Me.GroupBox_MOBMVP = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.TextBox_MOBMEXP = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.TextBox_MOBExpPer = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.TextBox_MOBMVP1id = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox_MOBMVP1per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBMVP1Name = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.TextBox_MOBMVP2id = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.TextBox_MOBMVP2per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBMVP2Name = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TextBox_MOBMVP3id = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox_MOBMVP3per = New System.Windows.Forms.TextBox
        Me.TextBox_MOBMVP3Name = New System.Windows.Forms.TextBox
        Me.GroupBox_Mobster = New System.Windows.Forms.GroupBox
        Me.ListBox_MobsterFile = New System.Windows.Forms.ListBox
        Me.ListBox_Mobster = New System.Windows.Forms.ListBox
        Me.RichTextBox_Mobster = New System.Windows.Forms.RichTextBox
        Me.Button_AppendFile = New System.Windows.Forms.Button
        Me.Button_DeleteFile = New System.Windows.Forms.Button
        Me.Button_LoadPath = New System.Windows.Forms.Button
        Me.Button_SavePath = New System.Windows.Forms.Button
        Me.Button_MobFileUpdate = New System.Windows.Forms.Button
        Me.Button_SaveFile = New System.Windows.Forms.Button
        Me.Button_MobRet = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox_MobSkList = New System.Windows.Forms.GroupBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.ComboBox_MOBSKFilter = New System.Windows.Forms.ComboBox
        Me.TextBox_MOBSKFilter = New System.Windows.Forms.TextBox
        Me.ListBox_MobSk = New System.Windows.Forms.ListBox
        Me.GroupBox_MobSkInfo = New System.Windows.Forms.GroupBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKID = New System.Windows.Forms.TextBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKinfo = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKSTATE = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKSKILL_ID = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKSKILL_LV = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKrate = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKcasttime = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKdelay = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKcancelable = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKtarget = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKcondition_type = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKcondition_value = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKval1 = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKval2 = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKval3 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKval4 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKval5 = New System.Windows.Forms.TextBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKemotion = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKtalk = New System.Windows.Forms.TextBox
        Me.Button_MOBSKAppend = New System.Windows.Forms.Button
        Me.Button_MOBSKModify = New System.Windows.Forms.Button
        Me.Button_MOBSKDelete = New System.Windows.Forms.Button
        Me.Button_MOBSKSave = New System.Windows.Forms.Button
        Me.RichMobSkInfo = New System.Windows.Forms.RichTextBox
        Me.GroupBox_DBPath = New System.Windows.Forms.GroupBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.TextBox_ITEMDb = New System.Windows.Forms.TextBox
        Me.Button_Open1 = New System.Windows.Forms.Button
        Me.Label85 = New System.Windows.Forms.Label
        Me.TextBox_ITEMDb2 = New System.Windows.Forms.TextBox
        Me.Button_Open2 = New System.Windows.Forms.Button
        Me.Label84 = New System.Windows.Forms.Label
        Me.TextBox_MOBDb = New System.Windows.Forms.TextBox
        Me.Button_Open3 = New System.Windows.Forms.Button
        Me.Label81 = New System.Windows.Forms.Label
        Me.TextBox_MOBDb2 = New System.Windows.Forms.TextBox
        Me.Button_Open4 = New System.Windows.Forms.Button
        Me.Label80 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKDb = New System.Windows.Forms.TextBox
        Me.Button_Open5 = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.TextBox_MOBSKDb2 = New System.Windows.Forms.TextBox
        Me.Button_Open6 = New System.Windows.Forms.Button
        Me.GroupBox_BAKPATH = New System.Windows.Forms.GroupBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.TextBox_BAKPath = New System.Windows.Forms.TextBox
        Me.Button_SETPATH = New System.Windows.Forms.Button
        Me.CheckBox_AutoMKDir = New System.Windows.Forms.CheckBox
        Me.CheckBox_BestrowInfo = New System.Windows.Forms.CheckBox
        Me.Button_BAKNow = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RichTextBoxErr = New System.Windows.Forms.RichTextBox
        Me.GroupBox_AthenaType = New System.Windows.Forms.GroupBox
        Me.RadioAthena1 = New System.Windows.Forms.RadioButton
        Me.RadioAthena2 = New System.Windows.Forms.RadioButton
        Me.RadioAthena3 = New System.Windows.Forms.RadioButton
        Me.Label107 = New System.Windows.Forms.Label
        Me.GroupBox_DeleteApp = New System.Windows.Forms.GroupBox
        Me.RadioDelete1 = New System.Windows.Forms.RadioButton
        Me.RadioDelete2 = New System.Windows.Forms.RadioButton
        Me.RadioDelete3 = New System.Windows.Forms.RadioButton
        Me.GroupBox_SETAndConfig = New System.Windows.Forms.GroupBox
        Me.Button_EnableConfig = New System.Windows.Forms.Button
        Me.Button_SaveConfig = New System.Windows.Forms.Button
        Me.GroupBox_MyInfo = New System.Windows.Forms.GroupBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.ContextMenuStrip_ITEMType = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_ITEMRefine = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_ITEMGender = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_MOBScale = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_MOBRace = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_MOBSKSTATE = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_MOBSKtarget = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_MOBSKcancelable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip_MOBSKcondition_type = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.Pane_DeskTop.SuspendLayout()
        Me.TabControl_Editor.SuspendLayout()
        Me.TabPage_ITEM.SuspendLayout()
        Me.TabPage_MOB.SuspendLayout()
        Me.TabPage_MOBSK.SuspendLayout()
        Me.TabPage_OPTION.SuspendLayout()
        Me.GroupBox_ITEMList.SuspendLayout()
        Me.GroupBox_ITEMINFO.SuspendLayout()
        Me.GroupBox_ITEMDropList.SuspendLayout()
        Me.GroupBox_ITEMOther.SuspendLayout()
        Me.GroupBox_MOBList.SuspendLayout()
        Me.GroupBox_MOBBASEINFO.SuspendLayout()
        Me.GroupBox_MOBDrop.SuspendLayout()
        Me.GroupBox_MOBMVP.SuspendLayout()
        Me.GroupBox_Mobster.SuspendLayout()
        Me.GroupBox_MobSkList.SuspendLayout()
        Me.GroupBox_MobSkInfo.SuspendLayout()
        Me.GroupBox_DBPath.SuspendLayout()
        Me.GroupBox_BAKPATH.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox_AthenaType.SuspendLayout()
        Me.GroupBox_DeleteApp.SuspendLayout()
        Me.GroupBox_SETAndConfig.SuspendLayout()
        Me.GroupBox_MyInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pane_DeskTop
        '
        Me.Pane_DeskTop.Controls.Add(Me.Button_OPTION)
        Me.Pane_DeskTop.Controls.Add(Me.Button_MOBSK)
        Me.Pane_DeskTop.Controls.Add(Me.Button_MOB)
        Me.Pane_DeskTop.Controls.Add(Me.Button_ITEM)
        Me.Pane_DeskTop.Location = New System.Drawing.Point(0, 0)
        Me.Pane_DeskTop.Name = "Pane_DeskTop"
        Me.Pane_DeskTop.Size = New System.Drawing.Size(1000, 36)
        Me.Pane_DeskTop.TabIndex = 0
        '
        'Button_ITEM
        '
        Me.Button_ITEM.Location = New System.Drawing.Point(6, 6)
        Me.Button_ITEM.Name = "Button_ITEM"
        Me.Button_ITEM.Size = New System.Drawing.Size(90, 23)
        Me.Button_ITEM.TabIndex = 1
        Me.Button_ITEM.Text = "道具"
        '
        'Button_MOB
        '
        Me.Button_MOB.Location = New System.Drawing.Point(102, 6)
        Me.Button_MOB.Name = "Button_MOB"
        Me.Button_MOB.Size = New System.Drawing.Size(90, 23)
        Me.Button_MOB.TabIndex = 2
        Me.Button_MOB.Text = "魔物"
        '
        'Button_MOBSK
        '
        Me.Button_MOBSK.Location = New System.Drawing.Point(198, 6)
        Me.Button_MOBSK.Name = "Button_MOBSK"
        Me.Button_MOBSK.Size = New System.Drawing.Size(90, 23)
        Me.Button_MOBSK.TabIndex = 3
        Me.Button_MOBSK.Text = "魔物技能"
        '
        'Button_OPTION
        '
        Me.Button_OPTION.Location = New System.Drawing.Point(294, 6)
        Me.Button_OPTION.Name = "Button_OPTION"
        Me.Button_OPTION.Size = New System.Drawing.Size(90, 23)
        Me.Button_OPTION.TabIndex = 4
        Me.Button_OPTION.Text = "设置"
        '
        'TabControl_Editor
        '
        Me.TabControl_Editor.Controls.Add(Me.TabPage_ITEM)
        Me.TabControl_Editor.Controls.Add(Me.TabPage_MOB)
        Me.TabControl_Editor.Controls.Add(Me.TabPage_MOBSK)
        Me.TabControl_Editor.Controls.Add(Me.TabPage_OPTION)
        Me.TabControl_Editor.Location = New System.Drawing.Point(0, 36)
        Me.TabControl_Editor.Name = "TabControl_Editor"
        Me.TabControl_Editor.SelectedIndex = 0
        Me.TabControl_Editor.Size = New System.Drawing.Size(1000, 644)
        Me.TabControl_Editor.TabIndex = 5
        '
        'TabPage_ITEM
        '
        Me.TabPage_ITEM.Controls.Add(Me.GroupBox_ITEMOther)
        Me.TabPage_ITEM.Controls.Add(Me.GroupBox_ITEMDropList)
        Me.TabPage_ITEM.Controls.Add(Me.Button_ITEMSave)
        Me.TabPage_ITEM.Controls.Add(Me.Button_ITEMDelete)
        Me.TabPage_ITEM.Controls.Add(Me.Button_ITEMModify)
        Me.TabPage_ITEM.Controls.Add(Me.Button_ITEMAppend)
        Me.TabPage_ITEM.Controls.Add(Me.GroupBox_ITEMINFO)
        Me.TabPage_ITEM.Controls.Add(Me.GroupBox_ITEMList)
        Me.TabPage_ITEM.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_ITEM.Name = "TabPage_ITEM"
        Me.TabPage_ITEM.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_ITEM.Size = New System.Drawing.Size(992, 618)
        Me.TabPage_ITEM.TabIndex = 6
        Me.TabPage_ITEM.Text = "道具"
        '
        'TabPage_MOB
        '
        Me.TabPage_MOB.Controls.Add(Me.GroupBox_Mobster)
        Me.TabPage_MOB.Controls.Add(Me.GroupBox_MOBMVP)
        Me.TabPage_MOB.Controls.Add(Me.GroupBox_MOBDrop)
        Me.TabPage_MOB.Controls.Add(Me.Button_MOBSave)
        Me.TabPage_MOB.Controls.Add(Me.Button_MOBDelete)
        Me.TabPage_MOB.Controls.Add(Me.Button_MOBModify)
        Me.TabPage_MOB.Controls.Add(Me.Button_MOBAppend)
        Me.TabPage_MOB.Controls.Add(Me.GroupBox_MOBBASEINFO)
        Me.TabPage_MOB.Controls.Add(Me.GroupBox_MOBList)
        Me.TabPage_MOB.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_MOB.Name = "TabPage_MOB"
        Me.TabPage_MOB.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_MOB.Size = New System.Drawing.Size(992, 618)
        Me.TabPage_MOB.TabIndex = 7
        Me.TabPage_MOB.Text = "魔物"
        '
        'TabPage_MOBSK
        '
        Me.TabPage_MOBSK.Controls.Add(Me.RichMobSkInfo)
        Me.TabPage_MOBSK.Controls.Add(Me.Button_MOBSKSave)
        Me.TabPage_MOBSK.Controls.Add(Me.Button_MOBSKDelete)
        Me.TabPage_MOBSK.Controls.Add(Me.Button_MOBSKModify)
        Me.TabPage_MOBSK.Controls.Add(Me.Button_MOBSKAppend)
        Me.TabPage_MOBSK.Controls.Add(Me.GroupBox_MobSkInfo)
        Me.TabPage_MOBSK.Controls.Add(Me.GroupBox_MobSkList)
        Me.TabPage_MOBSK.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_MOBSK.Name = "TabPage_MOBSK"
        Me.TabPage_MOBSK.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_MOBSK.Size = New System.Drawing.Size(992, 618)
        Me.TabPage_MOBSK.TabIndex = 8
        Me.TabPage_MOBSK.Text = "魔物技能"
        '
        'TabPage_OPTION
        '
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox_MyInfo)
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox_SETAndConfig)
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox_DeleteApp)
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox_AthenaType)
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox2)
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox_BAKPATH)
        Me.TabPage_OPTION.Controls.Add(Me.GroupBox_DBPath)
        Me.TabPage_OPTION.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_OPTION.Name = "TabPage_OPTION"
        Me.TabPage_OPTION.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_OPTION.Size = New System.Drawing.Size(992, 618)
        Me.TabPage_OPTION.TabIndex = 9
        Me.TabPage_OPTION.Text = "设置"
        '
        'GroupBox_ITEMList
        '
        Me.GroupBox_ITEMList.Controls.Add(Me.Button_ITEMObjectSure)
        Me.GroupBox_ITEMList.Controls.Add(Me.TextBox_ITEMObject)
        Me.GroupBox_ITEMList.Controls.Add(Me.ComboBox_ITEMObject)
        Me.GroupBox_ITEMList.Controls.Add(Me.Label64)
        Me.GroupBox_ITEMList.Controls.Add(Me.ListBox_Item)
        Me.GroupBox_ITEMList.Controls.Add(Me.TextBox_ITEMFilter)
        Me.GroupBox_ITEMList.Controls.Add(Me.ComboBox_ITEMFilter)
        Me.GroupBox_ITEMList.Controls.Add(Me.Label87)
        Me.GroupBox_ITEMList.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_ITEMList.Name = "GroupBox_ITEMList"
        Me.GroupBox_ITEMList.Size = New System.Drawing.Size(260, 606)
        Me.GroupBox_ITEMList.TabIndex = 10
        Me.GroupBox_ITEMList.TabStop = False
        Me.GroupBox_ITEMList.Text = "道具列表"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 19)
        Me.Label87.Name = "Label87"
        Me.Label87.TabIndex = 11
        Me.Label87.Text = "过滤"
        '
        'ComboBox_ITEMFilter
        '
        Me.ComboBox_ITEMFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ITEMFilter.FormattingEnabled = True
        Me.ComboBox_ITEMFilter.Location = New System.Drawing.Point(40, 17)
        Me.ComboBox_ITEMFilter.Name = "ComboBox_ITEMFilter"
        Me.ComboBox_ITEMFilter.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_ITEMFilter.TabIndex = 12
        '
        'TextBox_ITEMFilter
        '
        Me.TextBox_ITEMFilter.Location = New System.Drawing.Point(155, 17)
        Me.TextBox_ITEMFilter.Name = "TextBox_ITEMFilter"
        Me.TextBox_ITEMFilter.Size = New System.Drawing.Size(99, 21)
        Me.TextBox_ITEMFilter.TabIndex = 13
        '
        'ListBox_Item
        '
        Me.ListBox_Item.FormattingEnabled = True
        Me.ListBox_Item.Location = New System.Drawing.Point(6, 44)
        Me.ListBox_Item.Name = "ListBox_Item"
        Me.ListBox_Item.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox_Item.Size = New System.Drawing.Size(248, 496)
        Me.ListBox_Item.TabIndex = 14
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 549)
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 15
        Me.Label64.Text = "批量"
        '
        'ComboBox_ITEMObject
        '
        Me.ComboBox_ITEMObject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ITEMObject.FormattingEnabled = True
        Me.ComboBox_ITEMObject.Items.AddRange(New Object() {"03、道具类型", "04、买入价格", "05、卖出价格", "06、重量", "07、攻击力", "08、防御力", "09、攻击距离", "10、插槽数", "11、职业", "**、掉率"})
        Me.ComboBox_ITEMObject.Location = New System.Drawing.Point(40, 547)
        Me.ComboBox_ITEMObject.Name = "ComboBox_ITEMObject"
        Me.ComboBox_ITEMObject.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox_ITEMObject.TabIndex = 16
        '
        'TextBox_ITEMObject
        '
        Me.TextBox_ITEMObject.Location = New System.Drawing.Point(155, 547)
        Me.TextBox_ITEMObject.Name = "TextBox_ITEMObject"
        Me.TextBox_ITEMObject.Size = New System.Drawing.Size(99, 21)
        Me.TextBox_ITEMObject.TabIndex = 17
        '
        'Button_ITEMObjectSure
        '
        Me.Button_ITEMObjectSure.Location = New System.Drawing.Point(155, 575)
        Me.Button_ITEMObjectSure.Name = "Button_ITEMObjectSure"
        Me.Button_ITEMObjectSure.Size = New System.Drawing.Size(99, 23)
        Me.Button_ITEMObjectSure.TabIndex = 18
        Me.Button_ITEMObjectSure.Text = "批量设置"
        '
        'GroupBox_ITEMINFO
        '
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMUnequip_Script)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label_ITEMUnequip_Script)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMEquip_Script)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label71)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMScript)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label72)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMView)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label58)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMRefine)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label59)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMeLV)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label60)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMwLV)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label61)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMLoc)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label62)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMGender)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label63)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMUpper)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label_ITEMUpper)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMJob)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label65)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMSlot)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label66)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMRange)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label67)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMDEF)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label73)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMATK)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label74)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMWeight)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label75)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMSell)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label76)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMPrice)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label77)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMType)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label78)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMJName)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label68)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMEName)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label69)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.TextBox_ITEMID)
        Me.GroupBox_ITEMINFO.Controls.Add(Me.Label79)
        Me.GroupBox_ITEMINFO.Location = New System.Drawing.Point(272, 6)
        Me.GroupBox_ITEMINFO.Name = "GroupBox_ITEMINFO"
        Me.GroupBox_ITEMINFO.Size = New System.Drawing.Size(450, 380)
        Me.GroupBox_ITEMINFO.TabIndex = 19
        Me.GroupBox_ITEMINFO.TabStop = False
        Me.GroupBox_ITEMINFO.Text = "道具信息"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(8, 21)
        Me.Label79.Name = "Label79"
        Me.Label79.TabIndex = 20
        Me.Label79.Text = "编号"
        '
        'TextBox_ITEMID
        '
        Me.TextBox_ITEMID.Location = New System.Drawing.Point(70, 20)
        Me.TextBox_ITEMID.Name = "TextBox_ITEMID"
        Me.TextBox_ITEMID.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMID.TabIndex = 21
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 48)
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "英文名"
        '
        'TextBox_ITEMEName
        '
        Me.TextBox_ITEMEName.Location = New System.Drawing.Point(70, 47)
        Me.TextBox_ITEMEName.Name = "TextBox_ITEMEName"
        Me.TextBox_ITEMEName.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMEName.TabIndex = 23
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 75)
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 24
        Me.Label68.Text = "名称"
        '
        'TextBox_ITEMJName
        '
        Me.TextBox_ITEMJName.Location = New System.Drawing.Point(70, 74)
        Me.TextBox_ITEMJName.Name = "TextBox_ITEMJName"
        Me.TextBox_ITEMJName.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMJName.TabIndex = 25
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 102)
        Me.Label78.Name = "Label78"
        Me.Label78.TabIndex = 26
        Me.Label78.Text = "类型"
        '
        'TextBox_ITEMType
        '
        Me.TextBox_ITEMType.Location = New System.Drawing.Point(70, 101)
        Me.TextBox_ITEMType.Name = "TextBox_ITEMType"
        Me.TextBox_ITEMType.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMType.TabIndex = 27
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 129)
        Me.Label77.Name = "Label77"
        Me.Label77.TabIndex = 28
        Me.Label77.Text = "买入价格"
        '
        'TextBox_ITEMPrice
        '
        Me.TextBox_ITEMPrice.Location = New System.Drawing.Point(70, 128)
        Me.TextBox_ITEMPrice.Name = "TextBox_ITEMPrice"
        Me.TextBox_ITEMPrice.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMPrice.TabIndex = 29
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(8, 156)
        Me.Label76.Name = "Label76"
        Me.Label76.TabIndex = 30
        Me.Label76.Text = "卖出价格"
        '
        'TextBox_ITEMSell
        '
        Me.TextBox_ITEMSell.Location = New System.Drawing.Point(70, 155)
        Me.TextBox_ITEMSell.Name = "TextBox_ITEMSell"
        Me.TextBox_ITEMSell.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMSell.TabIndex = 31
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(8, 183)
        Me.Label75.Name = "Label75"
        Me.Label75.TabIndex = 32
        Me.Label75.Text = "重量"
        '
        'TextBox_ITEMWeight
        '
        Me.TextBox_ITEMWeight.Location = New System.Drawing.Point(70, 182)
        Me.TextBox_ITEMWeight.Name = "TextBox_ITEMWeight"
        Me.TextBox_ITEMWeight.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMWeight.TabIndex = 33
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(8, 210)
        Me.Label74.Name = "Label74"
        Me.Label74.TabIndex = 34
        Me.Label74.Text = "攻击力"
        '
        'TextBox_ITEMATK
        '
        Me.TextBox_ITEMATK.Location = New System.Drawing.Point(70, 209)
        Me.TextBox_ITEMATK.Name = "TextBox_ITEMATK"
        Me.TextBox_ITEMATK.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMATK.TabIndex = 35
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(8, 237)
        Me.Label73.Name = "Label73"
        Me.Label73.TabIndex = 36
        Me.Label73.Text = "防御力"
        '
        'TextBox_ITEMDEF
        '
        Me.TextBox_ITEMDEF.Location = New System.Drawing.Point(70, 236)
        Me.TextBox_ITEMDEF.Name = "TextBox_ITEMDEF"
        Me.TextBox_ITEMDEF.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMDEF.TabIndex = 37
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 264)
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 38
        Me.Label67.Text = "攻击距离"
        '
        'TextBox_ITEMRange
        '
        Me.TextBox_ITEMRange.Location = New System.Drawing.Point(70, 263)
        Me.TextBox_ITEMRange.Name = "TextBox_ITEMRange"
        Me.TextBox_ITEMRange.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMRange.TabIndex = 39
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(228, 21)
        Me.Label66.Name = "Label66"
        Me.Label66.TabIndex = 40
        Me.Label66.Text = "插槽数"
        '
        'TextBox_ITEMSlot
        '
        Me.TextBox_ITEMSlot.Location = New System.Drawing.Point(290, 20)
        Me.TextBox_ITEMSlot.Name = "TextBox_ITEMSlot"
        Me.TextBox_ITEMSlot.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMSlot.TabIndex = 41
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(228, 48)
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 42
        Me.Label65.Text = "职业"
        '
        'TextBox_ITEMJob
        '
        Me.TextBox_ITEMJob.Location = New System.Drawing.Point(290, 47)
        Me.TextBox_ITEMJob.Name = "TextBox_ITEMJob"
        Me.TextBox_ITEMJob.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMJob.TabIndex = 43
        '
        'Label_ITEMUpper
        '
        Me.Label_ITEMUpper.AutoSize = True
        Me.Label_ITEMUpper.Location = New System.Drawing.Point(228, 75)
        Me.Label_ITEMUpper.Name = "Label_ITEMUpper"
        Me.Label_ITEMUpper.TabIndex = 44
        Me.Label_ITEMUpper.Text = "扩展功能"
        '
        'TextBox_ITEMUpper
        '
        Me.TextBox_ITEMUpper.Location = New System.Drawing.Point(290, 74)
        Me.TextBox_ITEMUpper.Name = "TextBox_ITEMUpper"
        Me.TextBox_ITEMUpper.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMUpper.TabIndex = 45
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(228, 102)
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 46
        Me.Label63.Text = "性别"
        '
        'TextBox_ITEMGender
        '
        Me.TextBox_ITEMGender.Location = New System.Drawing.Point(290, 101)
        Me.TextBox_ITEMGender.Name = "TextBox_ITEMGender"
        Me.TextBox_ITEMGender.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMGender.TabIndex = 47
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(228, 129)
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 48
        Me.Label62.Text = "装备位置"
        '
        'TextBox_ITEMLoc
        '
        Me.TextBox_ITEMLoc.Location = New System.Drawing.Point(290, 128)
        Me.TextBox_ITEMLoc.Name = "TextBox_ITEMLoc"
        Me.TextBox_ITEMLoc.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMLoc.TabIndex = 49
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(228, 156)
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 50
        Me.Label61.Text = "武器等级"
        '
        'TextBox_ITEMwLV
        '
        Me.TextBox_ITEMwLV.Location = New System.Drawing.Point(290, 155)
        Me.TextBox_ITEMwLV.Name = "TextBox_ITEMwLV"
        Me.TextBox_ITEMwLV.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMwLV.TabIndex = 51
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(228, 183)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 52
        Me.Label60.Text = "装备等级"
        '
        'TextBox_ITEMeLV
        '
        Me.TextBox_ITEMeLV.Location = New System.Drawing.Point(290, 182)
        Me.TextBox_ITEMeLV.Name = "TextBox_ITEMeLV"
        Me.TextBox_ITEMeLV.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMeLV.TabIndex = 53
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(228, 210)
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 54
        Me.Label59.Text = "精炼"
        '
        'TextBox_ITEMRefine
        '
        Me.TextBox_ITEMRefine.Location = New System.Drawing.Point(290, 209)
        Me.TextBox_ITEMRefine.Name = "TextBox_ITEMRefine"
        Me.TextBox_ITEMRefine.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMRefine.TabIndex = 55
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(228, 237)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 56
        Me.Label58.Text = "外观"
        '
        'TextBox_ITEMView
        '
        Me.TextBox_ITEMView.Location = New System.Drawing.Point(290, 236)
        Me.TextBox_ITEMView.Name = "TextBox_ITEMView"
        Me.TextBox_ITEMView.Size = New System.Drawing.Size(150, 21)
        Me.TextBox_ITEMView.TabIndex = 57
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(8, 291)
        Me.Label72.Name = "Label72"
        Me.Label72.TabIndex = 58
        Me.Label72.Text = "使用效果"
        '
        'TextBox_ITEMScript
        '
        Me.TextBox_ITEMScript.Location = New System.Drawing.Point(70, 290)
        Me.TextBox_ITEMScript.Name = "TextBox_ITEMScript"
        Me.TextBox_ITEMScript.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_ITEMScript.TabIndex = 59
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(8, 318)
        Me.Label71.Name = "Label71"
        Me.Label71.TabIndex = 60
        Me.Label71.Text = "装备效果"
        '
        'TextBox_ITEMEquip_Script
        '
        Me.TextBox_ITEMEquip_Script.Location = New System.Drawing.Point(70, 317)
        Me.TextBox_ITEMEquip_Script.Name = "TextBox_ITEMEquip_Script"
        Me.TextBox_ITEMEquip_Script.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_ITEMEquip_Script.TabIndex = 61
        '
        'Label_ITEMUnequip_Script
        '
        Me.Label_ITEMUnequip_Script.AutoSize = True
        Me.Label_ITEMUnequip_Script.Location = New System.Drawing.Point(8, 345)
        Me.Label_ITEMUnequip_Script.Name = "Label_ITEMUnequip_Script"
        Me.Label_ITEMUnequip_Script.TabIndex = 62
        Me.Label_ITEMUnequip_Script.Text = "卸装效果"
        '
        'TextBox_ITEMUnequip_Script
        '
        Me.TextBox_ITEMUnequip_Script.Location = New System.Drawing.Point(70, 344)
        Me.TextBox_ITEMUnequip_Script.Name = "TextBox_ITEMUnequip_Script"
        Me.TextBox_ITEMUnequip_Script.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_ITEMUnequip_Script.TabIndex = 63
        '
        'Button_ITEMAppend
        '
        Me.Button_ITEMAppend.Location = New System.Drawing.Point(272, 392)
        Me.Button_ITEMAppend.Name = "Button_ITEMAppend"
        Me.Button_ITEMAppend.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMAppend.TabIndex = 64
        Me.Button_ITEMAppend.Text = "添加"
        '
        'Button_ITEMModify
        '
        Me.Button_ITEMModify.Location = New System.Drawing.Point(353, 392)
        Me.Button_ITEMModify.Name = "Button_ITEMModify"
        Me.Button_ITEMModify.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMModify.TabIndex = 65
        Me.Button_ITEMModify.Text = "修改"
        '
        'Button_ITEMDelete
        '
        Me.Button_ITEMDelete.Location = New System.Drawing.Point(434, 392)
        Me.Button_ITEMDelete.Name = "Button_ITEMDelete"
        Me.Button_ITEMDelete.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMDelete.TabIndex = 66
        Me.Button_ITEMDelete.Text = "删除"
        '
        'Button_ITEMSave
        '
        Me.Button_ITEMSave.Location = New System.Drawing.Point(515, 392)
        Me.Button_ITEMSave.Name = "Button_ITEMSave"
        Me.Button_ITEMSave.Size = New System.Drawing.Size(75, 23)
        Me.Button_ITEMSave.TabIndex = 67
        Me.Button_ITEMSave.Text = "保存"
        '
        'GroupBox_ITEMDropList
        '
        Me.GroupBox_ITEMDropList.Controls.Add(Me.Button_DropObjectSure)
        Me.GroupBox_ITEMDropList.Controls.Add(Me.TextBox_DropObject)
        Me.GroupBox_ITEMDropList.Controls.Add(Me.ComboBox_DropObject)
        Me.GroupBox_ITEMDropList.Controls.Add(Me.Label70)
        Me.GroupBox_ITEMDropList.Controls.Add(Me.ListBox_ItemDrop)
        Me.GroupBox_ITEMDropList.Location = New System.Drawing.Point(728, 6)
        Me.GroupBox_ITEMDropList.Name = "GroupBox_ITEMDropList"
        Me.GroupBox_ITEMDropList.Size = New System.Drawing.Size(258, 410)
        Me.GroupBox_ITEMDropList.TabIndex = 68
        Me.GroupBox_ITEMDropList.TabStop = False
        Me.GroupBox_ITEMDropList.Text = "掉落魔物"
        '
        'ListBox_ItemDrop
        '
        Me.ListBox_ItemDrop.FormattingEnabled = True
        Me.ListBox_ItemDrop.Location = New System.Drawing.Point(6, 20)
        Me.ListBox_ItemDrop.Name = "ListBox_ItemDrop"
        Me.ListBox_ItemDrop.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox_ItemDrop.Size = New System.Drawing.Size(246, 328)
        Me.ListBox_ItemDrop.TabIndex = 69
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 356)
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 70
        Me.Label70.Text = "批量"
        '
        'ComboBox_DropObject
        '
        Me.ComboBox_DropObject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DropObject.FormattingEnabled = True
        Me.ComboBox_DropObject.Items.AddRange(New Object() {"掉率", "道具编号"})
        Me.ComboBox_DropObject.Location = New System.Drawing.Point(40, 354)
        Me.ComboBox_DropObject.Name = "ComboBox_DropObject"
        Me.ComboBox_DropObject.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox_DropObject.TabIndex = 71
        '
        'TextBox_DropObject
        '
        Me.TextBox_DropObject.Location = New System.Drawing.Point(135, 354)
        Me.TextBox_DropObject.Name = "TextBox_DropObject"
        Me.TextBox_DropObject.Size = New System.Drawing.Size(117, 21)
        Me.TextBox_DropObject.TabIndex = 72
        '
        'Button_DropObjectSure
        '
        Me.Button_DropObjectSure.Location = New System.Drawing.Point(135, 381)
        Me.Button_DropObjectSure.Name = "Button_DropObjectSure"
        Me.Button_DropObjectSure.Size = New System.Drawing.Size(117, 23)
        Me.Button_DropObjectSure.TabIndex = 73
        Me.Button_DropObjectSure.Text = "批量设置"
        '
        'GroupBox_ITEMOther
        '
        Me.GroupBox_ITEMOther.Controls.Add(Me.Button_OutputITEMDATA)
        Me.GroupBox_ITEMOther.Controls.Add(Me.Button_DescHelp)
        Me.GroupBox_ITEMOther.Controls.Add(Me.Button_SCHEmptyDesc)
        Me.GroupBox_ITEMOther.Controls.Add(Me.Button_ITEMDesc)
        Me.GroupBox_ITEMOther.Controls.Add(Me.Button_Outputidnum2itemdesctable)
        Me.GroupBox_ITEMOther.Controls.Add(Me.Button_Inputidnum2itemdesctable)
        Me.GroupBox_ITEMOther.Controls.Add(Me.RichTextBox_itemdesctable)
        Me.GroupBox_ITEMOther.Location = New System.Drawing.Point(272, 422)
        Me.GroupBox_ITEMOther.Name = "GroupBox_ITEMOther"
        Me.GroupBox_ITEMOther.Size = New System.Drawing.Size(714, 190)
        Me.GroupBox_ITEMOther.TabIndex = 74
        Me.GroupBox_ITEMOther.TabStop = False
        Me.GroupBox_ITEMOther.Text = "道具说明"
        '
        'RichTextBox_itemdesctable
        '
        Me.RichTextBox_itemdesctable.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox_itemdesctable.Name = "RichTextBox_itemdesctable"
        Me.RichTextBox_itemdesctable.Size = New System.Drawing.Size(540, 164)
        Me.RichTextBox_itemdesctable.TabIndex = 75
        Me.RichTextBox_itemdesctable.Text = ""
        '
        'Button_Inputidnum2itemdesctable
        '
        Me.Button_Inputidnum2itemdesctable.Location = New System.Drawing.Point(552, 20)
        Me.Button_Inputidnum2itemdesctable.Name = "Button_Inputidnum2itemdesctable"
        Me.Button_Inputidnum2itemdesctable.Size = New System.Drawing.Size(76, 23)
        Me.Button_Inputidnum2itemdesctable.TabIndex = 76
        Me.Button_Inputidnum2itemdesctable.Text = "导入说明"
        '
        'Button_Outputidnum2itemdesctable
        '
        Me.Button_Outputidnum2itemdesctable.Location = New System.Drawing.Point(552, 50)
        Me.Button_Outputidnum2itemdesctable.Name = "Button_Outputidnum2itemdesctable"
        Me.Button_Outputidnum2itemdesctable.Size = New System.Drawing.Size(76, 23)
        Me.Button_Outputidnum2itemdesctable.TabIndex = 77
        Me.Button_Outputidnum2itemdesctable.Text = "导出说明"
        '
        'Button_ITEMDesc
        '
        Me.Button_ITEMDesc.Location = New System.Drawing.Point(552, 80)
        Me.Button_ITEMDesc.Name = "Button_ITEMDesc"
        Me.Button_ITEMDesc.Size = New System.Drawing.Size(76, 23)
        Me.Button_ITEMDesc.TabIndex = 78
        Me.Button_ITEMDesc.Text = "更新说明"
        '
        'Button_SCHEmptyDesc
        '
        Me.Button_SCHEmptyDesc.Location = New System.Drawing.Point(632, 20)
        Me.Button_SCHEmptyDesc.Name = "Button_SCHEmptyDesc"
        Me.Button_SCHEmptyDesc.Size = New System.Drawing.Size(76, 23)
        Me.Button_SCHEmptyDesc.TabIndex = 79
        Me.Button_SCHEmptyDesc.Text = "无说明道具"
        '
        'Button_DescHelp
        '
        Me.Button_DescHelp.Location = New System.Drawing.Point(632, 50)
        Me.Button_DescHelp.Name = "Button_DescHelp"
        Me.Button_DescHelp.Size = New System.Drawing.Size(76, 23)
        Me.Button_DescHelp.TabIndex = 80
        Me.Button_DescHelp.Text = "格式说明"
        '
        'Button_OutputITEMDATA
        '
        Me.Button_OutputITEMDATA.Location = New System.Drawing.Point(632, 80)
        Me.Button_OutputITEMDATA.Name = "Button_OutputITEMDATA"
        Me.Button_OutputITEMDATA.Size = New System.Drawing.Size(76, 23)
        Me.Button_OutputITEMDATA.TabIndex = 81
        Me.Button_OutputITEMDATA.Text = "导出客户端表"
        '
        'GroupBox_MOBList
        '
        Me.GroupBox_MOBList.Controls.Add(Me.ListBox_Mob)
        Me.GroupBox_MOBList.Controls.Add(Me.TextBox_MOBFilter)
        Me.GroupBox_MOBList.Controls.Add(Me.ComboBox_MOBFilter)
        Me.GroupBox_MOBList.Controls.Add(Me.Label88)
        Me.GroupBox_MOBList.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_MOBList.Name = "GroupBox_MOBList"
        Me.GroupBox_MOBList.Size = New System.Drawing.Size(200, 606)
        Me.GroupBox_MOBList.TabIndex = 82
        Me.GroupBox_MOBList.TabStop = False
        Me.GroupBox_MOBList.Text = "魔物列表"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 19)
        Me.Label88.Name = "Label88"
        Me.Label88.TabIndex = 83
        Me.Label88.Text = "过滤"
        '
        'ComboBox_MOBFilter
        '
        Me.ComboBox_MOBFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MOBFilter.FormattingEnabled = True
        Me.ComboBox_MOBFilter.Location = New System.Drawing.Point(40, 17)
        Me.ComboBox_MOBFilter.Name = "ComboBox_MOBFilter"
        Me.ComboBox_MOBFilter.Size = New System.Drawing.Size(154, 20)
        Me.ComboBox_MOBFilter.TabIndex = 84
        '
        'TextBox_MOBFilter
        '
        Me.TextBox_MOBFilter.Location = New System.Drawing.Point(6, 44)
        Me.TextBox_MOBFilter.Name = "TextBox_MOBFilter"
        Me.TextBox_MOBFilter.Size = New System.Drawing.Size(188, 21)
        Me.TextBox_MOBFilter.TabIndex = 85
        '
        'ListBox_Mob
        '
        Me.ListBox_Mob.FormattingEnabled = True
        Me.ListBox_Mob.Location = New System.Drawing.Point(6, 71)
        Me.ListBox_Mob.Name = "ListBox_Mob"
        Me.ListBox_Mob.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox_Mob.Size = New System.Drawing.Size(188, 520)
        Me.ListBox_Mob.TabIndex = 86
        '
        'GroupBox_MOBBASEINFO
        '
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBdMotion)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label30)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBaMotion)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label31)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBADelay)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label11)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBSpeed)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label12)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBMode)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label36)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBElement)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label37)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBRace)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label34)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBScale)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label35)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBRange3)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label33)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBRange2)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label18)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBLUK)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label32)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBDEX)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label13)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBINT)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label14)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBVIT)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label15)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBAGI)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label16)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBSTR)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label17)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBMDEF)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label10)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBDEF)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label9)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBATK2)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label7)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBATK1)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label8)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBRange1)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label6)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBJEXP)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label5)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBEXP)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label4)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBSP)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label3)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBHP)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label2)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBLV)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label1)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBIName)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label19)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBKName)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label20)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBName)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label21)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.TextBox_MOBID)
        Me.GroupBox_MOBBASEINFO.Controls.Add(Me.Label_MOB)
        Me.GroupBox_MOBBASEINFO.Location = New System.Drawing.Point(212, 6)
        Me.GroupBox_MOBBASEINFO.Name = "GroupBox_MOBBASEINFO"
        Me.GroupBox_MOBBASEINFO.Size = New System.Drawing.Size(390, 402)
        Me.GroupBox_MOBBASEINFO.TabIndex = 87
        Me.GroupBox_MOBBASEINFO.TabStop = False
        Me.GroupBox_MOBBASEINFO.Text = "基本信息"
        '
        'Label_MOB
        '
        Me.Label_MOB.AutoSize = True
        Me.Label_MOB.Location = New System.Drawing.Point(6, 21)
        Me.Label_MOB.Name = "Label_MOB"
        Me.Label_MOB.TabIndex = 88
        Me.Label_MOB.Text = "编号"
        '
        'TextBox_MOBID
        '
        Me.TextBox_MOBID.Location = New System.Drawing.Point(68, 20)
        Me.TextBox_MOBID.Name = "TextBox_MOBID"
        Me.TextBox_MOBID.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBID.TabIndex = 89
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "英文名"
        '
        'TextBox_MOBName
        '
        Me.TextBox_MOBName.Location = New System.Drawing.Point(68, 45)
        Me.TextBox_MOBName.Name = "TextBox_MOBName"
        Me.TextBox_MOBName.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBName.TabIndex = 91
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 71)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 92
        Me.Label20.Text = "名称"
        '
        'TextBox_MOBKName
        '
        Me.TextBox_MOBKName.Location = New System.Drawing.Point(68, 70)
        Me.TextBox_MOBKName.Name = "TextBox_MOBKName"
        Me.TextBox_MOBKName.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBKName.TabIndex = 93
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "国际名称"
        '
        'TextBox_MOBIName
        '
        Me.TextBox_MOBIName.Location = New System.Drawing.Point(68, 95)
        Me.TextBox_MOBIName.Name = "TextBox_MOBIName"
        Me.TextBox_MOBIName.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBIName.TabIndex = 95
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "等级"
        '
        'TextBox_MOBLV
        '
        Me.TextBox_MOBLV.Location = New System.Drawing.Point(68, 120)
        Me.TextBox_MOBLV.Name = "TextBox_MOBLV"
        Me.TextBox_MOBLV.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBLV.TabIndex = 97
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "HP"
        '
        'TextBox_MOBHP
        '
        Me.TextBox_MOBHP.Location = New System.Drawing.Point(68, 145)
        Me.TextBox_MOBHP.Name = "TextBox_MOBHP"
        Me.TextBox_MOBHP.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBHP.TabIndex = 99
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "SP"
        '
        'TextBox_MOBSP
        '
        Me.TextBox_MOBSP.Location = New System.Drawing.Point(68, 170)
        Me.TextBox_MOBSP.Name = "TextBox_MOBSP"
        Me.TextBox_MOBSP.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBSP.TabIndex = 101
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "基本经验"
        '
        'TextBox_MOBEXP
        '
        Me.TextBox_MOBEXP.Location = New System.Drawing.Point(68, 195)
        Me.TextBox_MOBEXP.Name = "TextBox_MOBEXP"
        Me.TextBox_MOBEXP.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBEXP.TabIndex = 103
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 221)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "职业经验"
        '
        'TextBox_MOBJEXP
        '
        Me.TextBox_MOBJEXP.Location = New System.Drawing.Point(68, 220)
        Me.TextBox_MOBJEXP.Name = "TextBox_MOBJEXP"
        Me.TextBox_MOBJEXP.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBJEXP.TabIndex = 105
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "攻击距离"
        '
        'TextBox_MOBRange1
        '
        Me.TextBox_MOBRange1.Location = New System.Drawing.Point(68, 245)
        Me.TextBox_MOBRange1.Name = "TextBox_MOBRange1"
        Me.TextBox_MOBRange1.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBRange1.TabIndex = 107
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 271)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "最小攻击"
        '
        'TextBox_MOBATK1
        '
        Me.TextBox_MOBATK1.Location = New System.Drawing.Point(68, 270)
        Me.TextBox_MOBATK1.Name = "TextBox_MOBATK1"
        Me.TextBox_MOBATK1.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBATK1.TabIndex = 109
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 110
        Me.Label7.Text = "最大攻击"
        '
        'TextBox_MOBATK2
        '
        Me.TextBox_MOBATK2.Location = New System.Drawing.Point(68, 295)
        Me.TextBox_MOBATK2.Name = "TextBox_MOBATK2"
        Me.TextBox_MOBATK2.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBATK2.TabIndex = 111
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 321)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 112
        Me.Label9.Text = "防御"
        '
        'TextBox_MOBDEF
        '
        Me.TextBox_MOBDEF.Location = New System.Drawing.Point(68, 320)
        Me.TextBox_MOBDEF.Name = "TextBox_MOBDEF"
        Me.TextBox_MOBDEF.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBDEF.TabIndex = 113
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 346)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "魔法防御"
        '
        'TextBox_MOBMDEF
        '
        Me.TextBox_MOBMDEF.Location = New System.Drawing.Point(68, 345)
        Me.TextBox_MOBMDEF.Name = "TextBox_MOBMDEF"
        Me.TextBox_MOBMDEF.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBMDEF.TabIndex = 115
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 371)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 116
        Me.Label17.Text = "力量"
        '
        'TextBox_MOBSTR
        '
        Me.TextBox_MOBSTR.Location = New System.Drawing.Point(68, 370)
        Me.TextBox_MOBSTR.Name = "TextBox_MOBSTR"
        Me.TextBox_MOBSTR.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBSTR.TabIndex = 117
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(196, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 118
        Me.Label16.Text = "敏捷"
        '
        'TextBox_MOBAGI
        '
        Me.TextBox_MOBAGI.Location = New System.Drawing.Point(258, 20)
        Me.TextBox_MOBAGI.Name = "TextBox_MOBAGI"
        Me.TextBox_MOBAGI.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBAGI.TabIndex = 119
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(196, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 120
        Me.Label15.Text = "体质"
        '
        'TextBox_MOBVIT
        '
        Me.TextBox_MOBVIT.Location = New System.Drawing.Point(258, 45)
        Me.TextBox_MOBVIT.Name = "TextBox_MOBVIT"
        Me.TextBox_MOBVIT.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBVIT.TabIndex = 121
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(196, 71)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 122
        Me.Label14.Text = "智力"
        '
        'TextBox_MOBINT
        '
        Me.TextBox_MOBINT.Location = New System.Drawing.Point(258, 70)
        Me.TextBox_MOBINT.Name = "TextBox_MOBINT"
        Me.TextBox_MOBINT.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBINT.TabIndex = 123
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(196, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 124
        Me.Label13.Text = "灵巧"
        '
        'TextBox_MOBDEX
        '
        Me.TextBox_MOBDEX.Location = New System.Drawing.Point(258, 95)
        Me.TextBox_MOBDEX.Name = "TextBox_MOBDEX"
        Me.TextBox_MOBDEX.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBDEX.TabIndex = 125
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(196, 121)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 126
        Me.Label32.Text = "幸运"
        '
        'TextBox_MOBLUK
        '
        Me.TextBox_MOBLUK.Location = New System.Drawing.Point(258, 120)
        Me.TextBox_MOBLUK.Name = "TextBox_MOBLUK"
        Me.TextBox_MOBLUK.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBLUK.TabIndex = 127
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(196, 146)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 128
        Me.Label18.Text = "索敌范围"
        '
        'TextBox_MOBRange2
        '
        Me.TextBox_MOBRange2.Location = New System.Drawing.Point(258, 145)
        Me.TextBox_MOBRange2.Name = "TextBox_MOBRange2"
        Me.TextBox_MOBRange2.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBRange2.TabIndex = 129
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(196, 171)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 130
        Me.Label33.Text = "追击范围"
        '
        'TextBox_MOBRange3
        '
        Me.TextBox_MOBRange3.Location = New System.Drawing.Point(258, 170)
        Me.TextBox_MOBRange3.Name = "TextBox_MOBRange3"
        Me.TextBox_MOBRange3.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBRange3.TabIndex = 131
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(196, 196)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 132
        Me.Label35.Text = "体型"
        '
        'TextBox_MOBScale
        '
        Me.TextBox_MOBScale.Location = New System.Drawing.Point(258, 195)
        Me.TextBox_MOBScale.Name = "TextBox_MOBScale"
        Me.TextBox_MOBScale.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBScale.TabIndex = 133
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(196, 221)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 134
        Me.Label34.Text = "种族"
        '
        'TextBox_MOBRace
        '
        Me.TextBox_MOBRace.Location = New System.Drawing.Point(258, 220)
        Me.TextBox_MOBRace.Name = "TextBox_MOBRace"
        Me.TextBox_MOBRace.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBRace.TabIndex = 135
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(196, 246)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 136
        Me.Label37.Text = "属性"
        '
        'TextBox_MOBElement
        '
        Me.TextBox_MOBElement.Location = New System.Drawing.Point(258, 245)
        Me.TextBox_MOBElement.Name = "TextBox_MOBElement"
        Me.TextBox_MOBElement.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBElement.TabIndex = 137
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(196, 271)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 138
        Me.Label36.Text = "模式"
        '
        'TextBox_MOBMode
        '
        Me.TextBox_MOBMode.Location = New System.Drawing.Point(258, 270)
        Me.TextBox_MOBMode.Name = "TextBox_MOBMode"
        Me.TextBox_MOBMode.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBMode.TabIndex = 139
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(196, 296)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 140
        Me.Label12.Text = "移动速度"
        '
        'TextBox_MOBSpeed
        '
        Me.TextBox_MOBSpeed.Location = New System.Drawing.Point(258, 295)
        Me.TextBox_MOBSpeed.Name = "TextBox_MOBSpeed"
        Me.TextBox_MOBSpeed.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBSpeed.TabIndex = 141
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(196, 321)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 142
        Me.Label11.Text = "攻击延迟"
        '
        'TextBox_MOBADelay
        '
        Me.TextBox_MOBADelay.Location = New System.Drawing.Point(258, 320)
        Me.TextBox_MOBADelay.Name = "TextBox_MOBADelay"
        Me.TextBox_MOBADelay.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBADelay.TabIndex = 143
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(196, 346)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 144
        Me.Label31.Text = "攻击动作"
        '
        'TextBox_MOBaMotion
        '
        Me.TextBox_MOBaMotion.Location = New System.Drawing.Point(258, 345)
        Me.TextBox_MOBaMotion.Name = "TextBox_MOBaMotion"
        Me.TextBox_MOBaMotion.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBaMotion.TabIndex = 145
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(196, 371)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 146
        Me.Label30.Text = "受击动作"
        '
        'TextBox_MOBdMotion
        '
        Me.TextBox_MOBdMotion.Location = New System.Drawing.Point(258, 370)
        Me.TextBox_MOBdMotion.Name = "TextBox_MOBdMotion"
        Me.TextBox_MOBdMotion.Size = New System.Drawing.Size(120, 21)
        Me.TextBox_MOBdMotion.TabIndex = 147
        '
        'Button_MOBAppend
        '
        Me.Button_MOBAppend.Location = New System.Drawing.Point(212, 412)
        Me.Button_MOBAppend.Name = "Button_MOBAppend"
        Me.Button_MOBAppend.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBAppend.TabIndex = 148
        Me.Button_MOBAppend.Text = "添加"
        '
        'Button_MOBModify
        '
        Me.Button_MOBModify.Location = New System.Drawing.Point(293, 412)
        Me.Button_MOBModify.Name = "Button_MOBModify"
        Me.Button_MOBModify.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBModify.TabIndex = 149
        Me.Button_MOBModify.Text = "修改"
        '
        'Button_MOBDelete
        '
        Me.Button_MOBDelete.Location = New System.Drawing.Point(374, 412)
        Me.Button_MOBDelete.Name = "Button_MOBDelete"
        Me.Button_MOBDelete.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBDelete.TabIndex = 150
        Me.Button_MOBDelete.Text = "删除"
        '
        'Button_MOBSave
        '
        Me.Button_MOBSave.Location = New System.Drawing.Point(455, 412)
        Me.Button_MOBSave.Name = "Button_MOBSave"
        Me.Button_MOBSave.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBSave.TabIndex = 151
        Me.Button_MOBSave.Text = "保存"
        '
        'GroupBox_MOBDrop
        '
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDropCardName)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDropCardper)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label40)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDropCardid)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label38)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop9Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop9per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label41)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop9id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label39)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop8Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop8per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label46)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop8id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label29)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop7Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop7per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label45)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop7id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label27)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop6Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop6per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label49)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop6id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label24)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop5Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop5per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label48)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop5id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label28)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop4Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop4per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label44)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop4id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label22)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop3Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop3per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label43)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop3id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label26)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop2Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop2per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label47)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop2id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label23)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop1Name)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop1per)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label42)
        Me.GroupBox_MOBDrop.Controls.Add(Me.TextBox_MOBDrop1id)
        Me.GroupBox_MOBDrop.Controls.Add(Me.Label25)
        Me.GroupBox_MOBDrop.Location = New System.Drawing.Point(608, 6)
        Me.GroupBox_MOBDrop.Name = "GroupBox_MOBDrop"
        Me.GroupBox_MOBDrop.Size = New System.Drawing.Size(378, 292)
        Me.GroupBox_MOBDrop.TabIndex = 152
        Me.GroupBox_MOBDrop.TabStop = False
        Me.GroupBox_MOBDrop.Text = "掉落道具"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 153
        Me.Label25.Text = "掉落1"
        '
        'TextBox_MOBDrop1id
        '
        Me.TextBox_MOBDrop1id.Location = New System.Drawing.Point(48, 20)
        Me.TextBox_MOBDrop1id.Name = "TextBox_MOBDrop1id"
        Me.TextBox_MOBDrop1id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop1id.TabIndex = 154
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(108, 21)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 155
        Me.Label42.Text = "几率"
        '
        'TextBox_MOBDrop1per
        '
        Me.TextBox_MOBDrop1per.Location = New System.Drawing.Point(142, 20)
        Me.TextBox_MOBDrop1per.Name = "TextBox_MOBDrop1per"
        Me.TextBox_MOBDrop1per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop1per.TabIndex = 156
        '
        'TextBox_MOBDrop1Name
        '
        Me.TextBox_MOBDrop1Name.Location = New System.Drawing.Point(198, 20)
        Me.TextBox_MOBDrop1Name.Name = "TextBox_MOBDrop1Name"
        Me.TextBox_MOBDrop1Name.ReadOnly = True
        Me.TextBox_MOBDrop1Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop1Name.TabIndex = 157
        Me.TextBox_MOBDrop1Name.Tag = "1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 158
        Me.Label23.Text = "掉落2"
        '
        'TextBox_MOBDrop2id
        '
        Me.TextBox_MOBDrop2id.Location = New System.Drawing.Point(48, 47)
        Me.TextBox_MOBDrop2id.Name = "TextBox_MOBDrop2id"
        Me.TextBox_MOBDrop2id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop2id.TabIndex = 159
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(108, 48)
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 160
        Me.Label47.Text = "几率"
        '
        'TextBox_MOBDrop2per
        '
        Me.TextBox_MOBDrop2per.Location = New System.Drawing.Point(142, 47)
        Me.TextBox_MOBDrop2per.Name = "TextBox_MOBDrop2per"
        Me.TextBox_MOBDrop2per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop2per.TabIndex = 161
        '
        'TextBox_MOBDrop2Name
        '
        Me.TextBox_MOBDrop2Name.Location = New System.Drawing.Point(198, 47)
        Me.TextBox_MOBDrop2Name.Name = "TextBox_MOBDrop2Name"
        Me.TextBox_MOBDrop2Name.ReadOnly = True
        Me.TextBox_MOBDrop2Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop2Name.TabIndex = 162
        Me.TextBox_MOBDrop2Name.Tag = "2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 163
        Me.Label26.Text = "掉落3"
        '
        'TextBox_MOBDrop3id
        '
        Me.TextBox_MOBDrop3id.Location = New System.Drawing.Point(48, 74)
        Me.TextBox_MOBDrop3id.Name = "TextBox_MOBDrop3id"
        Me.TextBox_MOBDrop3id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop3id.TabIndex = 164
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(108, 75)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 165
        Me.Label43.Text = "几率"
        '
        'TextBox_MOBDrop3per
        '
        Me.TextBox_MOBDrop3per.Location = New System.Drawing.Point(142, 74)
        Me.TextBox_MOBDrop3per.Name = "TextBox_MOBDrop3per"
        Me.TextBox_MOBDrop3per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop3per.TabIndex = 166
        '
        'TextBox_MOBDrop3Name
        '
        Me.TextBox_MOBDrop3Name.Location = New System.Drawing.Point(198, 74)
        Me.TextBox_MOBDrop3Name.Name = "TextBox_MOBDrop3Name"
        Me.TextBox_MOBDrop3Name.ReadOnly = True
        Me.TextBox_MOBDrop3Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop3Name.TabIndex = 167
        Me.TextBox_MOBDrop3Name.Tag = "3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "掉落4"
        '
        'TextBox_MOBDrop4id
        '
        Me.TextBox_MOBDrop4id.Location = New System.Drawing.Point(48, 101)
        Me.TextBox_MOBDrop4id.Name = "TextBox_MOBDrop4id"
        Me.TextBox_MOBDrop4id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop4id.TabIndex = 169
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(108, 102)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 170
        Me.Label44.Text = "几率"
        '
        'TextBox_MOBDrop4per
        '
        Me.TextBox_MOBDrop4per.Location = New System.Drawing.Point(142, 101)
        Me.TextBox_MOBDrop4per.Name = "TextBox_MOBDrop4per"
        Me.TextBox_MOBDrop4per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop4per.TabIndex = 171
        '
        'TextBox_MOBDrop4Name
        '
        Me.TextBox_MOBDrop4Name.Location = New System.Drawing.Point(198, 101)
        Me.TextBox_MOBDrop4Name.Name = "TextBox_MOBDrop4Name"
        Me.TextBox_MOBDrop4Name.ReadOnly = True
        Me.TextBox_MOBDrop4Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop4Name.TabIndex = 172
        Me.TextBox_MOBDrop4Name.Tag = "4"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 129)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 173
        Me.Label28.Text = "掉落5"
        '
        'TextBox_MOBDrop5id
        '
        Me.TextBox_MOBDrop5id.Location = New System.Drawing.Point(48, 128)
        Me.TextBox_MOBDrop5id.Name = "TextBox_MOBDrop5id"
        Me.TextBox_MOBDrop5id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop5id.TabIndex = 174
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(108, 129)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 175
        Me.Label48.Text = "几率"
        '
        'TextBox_MOBDrop5per
        '
        Me.TextBox_MOBDrop5per.Location = New System.Drawing.Point(142, 128)
        Me.TextBox_MOBDrop5per.Name = "TextBox_MOBDrop5per"
        Me.TextBox_MOBDrop5per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop5per.TabIndex = 176
        '
        'TextBox_MOBDrop5Name
        '
        Me.TextBox_MOBDrop5Name.Location = New System.Drawing.Point(198, 128)
        Me.TextBox_MOBDrop5Name.Name = "TextBox_MOBDrop5Name"
        Me.TextBox_MOBDrop5Name.ReadOnly = True
        Me.TextBox_MOBDrop5Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop5Name.TabIndex = 177
        Me.TextBox_MOBDrop5Name.Tag = "5"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 156)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 178
        Me.Label24.Text = "掉落6"
        '
        'TextBox_MOBDrop6id
        '
        Me.TextBox_MOBDrop6id.Location = New System.Drawing.Point(48, 155)
        Me.TextBox_MOBDrop6id.Name = "TextBox_MOBDrop6id"
        Me.TextBox_MOBDrop6id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop6id.TabIndex = 179
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(108, 156)
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 180
        Me.Label49.Text = "几率"
        '
        'TextBox_MOBDrop6per
        '
        Me.TextBox_MOBDrop6per.Location = New System.Drawing.Point(142, 155)
        Me.TextBox_MOBDrop6per.Name = "TextBox_MOBDrop6per"
        Me.TextBox_MOBDrop6per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop6per.TabIndex = 181
        '
        'TextBox_MOBDrop6Name
        '
        Me.TextBox_MOBDrop6Name.Location = New System.Drawing.Point(198, 155)
        Me.TextBox_MOBDrop6Name.Name = "TextBox_MOBDrop6Name"
        Me.TextBox_MOBDrop6Name.ReadOnly = True
        Me.TextBox_MOBDrop6Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop6Name.TabIndex = 182
        Me.TextBox_MOBDrop6Name.Tag = "6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 183)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 183
        Me.Label27.Text = "掉落7"
        '
        'TextBox_MOBDrop7id
        '
        Me.TextBox_MOBDrop7id.Location = New System.Drawing.Point(48, 182)
        Me.TextBox_MOBDrop7id.Name = "TextBox_MOBDrop7id"
        Me.TextBox_MOBDrop7id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop7id.TabIndex = 184
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(108, 183)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 185
        Me.Label45.Text = "几率"
        '
        'TextBox_MOBDrop7per
        '
        Me.TextBox_MOBDrop7per.Location = New System.Drawing.Point(142, 182)
        Me.TextBox_MOBDrop7per.Name = "TextBox_MOBDrop7per"
        Me.TextBox_MOBDrop7per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop7per.TabIndex = 186
        '
        'TextBox_MOBDrop7Name
        '
        Me.TextBox_MOBDrop7Name.Location = New System.Drawing.Point(198, 182)
        Me.TextBox_MOBDrop7Name.Name = "TextBox_MOBDrop7Name"
        Me.TextBox_MOBDrop7Name.ReadOnly = True
        Me.TextBox_MOBDrop7Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop7Name.TabIndex = 187
        Me.TextBox_MOBDrop7Name.Tag = "7"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 210)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 188
        Me.Label29.Text = "掉落8"
        '
        'TextBox_MOBDrop8id
        '
        Me.TextBox_MOBDrop8id.Location = New System.Drawing.Point(48, 209)
        Me.TextBox_MOBDrop8id.Name = "TextBox_MOBDrop8id"
        Me.TextBox_MOBDrop8id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop8id.TabIndex = 189
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(108, 210)
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 190
        Me.Label46.Text = "几率"
        '
        'TextBox_MOBDrop8per
        '
        Me.TextBox_MOBDrop8per.Location = New System.Drawing.Point(142, 209)
        Me.TextBox_MOBDrop8per.Name = "TextBox_MOBDrop8per"
        Me.TextBox_MOBDrop8per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop8per.TabIndex = 191
        '
        'TextBox_MOBDrop8Name
        '
        Me.TextBox_MOBDrop8Name.Location = New System.Drawing.Point(198, 209)
        Me.TextBox_MOBDrop8Name.Name = "TextBox_MOBDrop8Name"
        Me.TextBox_MOBDrop8Name.ReadOnly = True
        Me.TextBox_MOBDrop8Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop8Name.TabIndex = 192
        Me.TextBox_MOBDrop8Name.Tag = "8"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 237)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 193
        Me.Label39.Text = "掉落9"
        '
        'TextBox_MOBDrop9id
        '
        Me.TextBox_MOBDrop9id.Location = New System.Drawing.Point(48, 236)
        Me.TextBox_MOBDrop9id.Name = "TextBox_MOBDrop9id"
        Me.TextBox_MOBDrop9id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDrop9id.TabIndex = 194
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(108, 237)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 195
        Me.Label41.Text = "几率"
        '
        'TextBox_MOBDrop9per
        '
        Me.TextBox_MOBDrop9per.Location = New System.Drawing.Point(142, 236)
        Me.TextBox_MOBDrop9per.Name = "TextBox_MOBDrop9per"
        Me.TextBox_MOBDrop9per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDrop9per.TabIndex = 196
        '
        'TextBox_MOBDrop9Name
        '
        Me.TextBox_MOBDrop9Name.Location = New System.Drawing.Point(198, 236)
        Me.TextBox_MOBDrop9Name.Name = "TextBox_MOBDrop9Name"
        Me.TextBox_MOBDrop9Name.ReadOnly = True
        Me.TextBox_MOBDrop9Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDrop9Name.TabIndex = 197
        Me.TextBox_MOBDrop9Name.Tag = "9"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 264)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 198
        Me.Label38.Text = "卡片"
        '
        'TextBox_MOBDropCardid
        '
        Me.TextBox_MOBDropCardid.Location = New System.Drawing.Point(48, 263)
        Me.TextBox_MOBDropCardid.Name = "TextBox_MOBDropCardid"
        Me.TextBox_MOBDropCardid.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBDropCardid.TabIndex = 199
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(108, 264)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 200
        Me.Label40.Text = "几率"
        '
        'TextBox_MOBDropCardper
        '
        Me.TextBox_MOBDropCardper.Location = New System.Drawing.Point(142, 263)
        Me.TextBox_MOBDropCardper.Name = "TextBox_MOBDropCardper"
        Me.TextBox_MOBDropCardper.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBDropCardper.TabIndex = 201
        '
        'TextBox_MOBDropCardName
        '
        Me.TextBox_MOBDropCardName.Location = New System.Drawing.Point(198, 263)
        Me.TextBox_MOBDropCardName.Name = "TextBox_MOBDropCardName"
        Me.TextBox_MOBDropCardName.ReadOnly = True
        Me.TextBox_MOBDropCardName.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBDropCardName.TabIndex = 202
        Me.TextBox_MOBDropCardName.Tag = "10"
        '
        'GroupBox_MOBMVP
        '
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP3Name)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP3per)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label50)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP3id)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label53)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP2Name)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP2per)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label51)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP2id)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label54)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP1Name)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP1per)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label52)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMVP1id)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label55)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBExpPer)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label56)
        Me.GroupBox_MOBMVP.Controls.Add(Me.TextBox_MOBMEXP)
        Me.GroupBox_MOBMVP.Controls.Add(Me.Label57)
        Me.GroupBox_MOBMVP.Location = New System.Drawing.Point(608, 302)
        Me.GroupBox_MOBMVP.Name = "GroupBox_MOBMVP"
        Me.GroupBox_MOBMVP.Size = New System.Drawing.Size(378, 132)
        Me.GroupBox_MOBMVP.TabIndex = 203
        Me.GroupBox_MOBMVP.TabStop = False
        Me.GroupBox_MOBMVP.Text = "MVP"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 204
        Me.Label57.Text = "MVP经验"
        '
        'TextBox_MOBMEXP
        '
        Me.TextBox_MOBMEXP.Location = New System.Drawing.Point(60, 20)
        Me.TextBox_MOBMEXP.Name = "TextBox_MOBMEXP"
        Me.TextBox_MOBMEXP.Size = New System.Drawing.Size(80, 21)
        Me.TextBox_MOBMEXP.TabIndex = 205
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(150, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 206
        Me.Label56.Text = "经验几率"
        '
        'TextBox_MOBExpPer
        '
        Me.TextBox_MOBExpPer.Location = New System.Drawing.Point(210, 20)
        Me.TextBox_MOBExpPer.Name = "TextBox_MOBExpPer"
        Me.TextBox_MOBExpPer.Size = New System.Drawing.Size(80, 21)
        Me.TextBox_MOBExpPer.TabIndex = 207
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 48)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 208
        Me.Label55.Text = "MVP1"
        '
        'TextBox_MOBMVP1id
        '
        Me.TextBox_MOBMVP1id.Location = New System.Drawing.Point(48, 47)
        Me.TextBox_MOBMVP1id.Name = "TextBox_MOBMVP1id"
        Me.TextBox_MOBMVP1id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBMVP1id.TabIndex = 209
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(108, 48)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 210
        Me.Label52.Text = "几率"
        '
        'TextBox_MOBMVP1per
        '
        Me.TextBox_MOBMVP1per.Location = New System.Drawing.Point(142, 47)
        Me.TextBox_MOBMVP1per.Name = "TextBox_MOBMVP1per"
        Me.TextBox_MOBMVP1per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBMVP1per.TabIndex = 211
        '
        'TextBox_MOBMVP1Name
        '
        Me.TextBox_MOBMVP1Name.Location = New System.Drawing.Point(198, 47)
        Me.TextBox_MOBMVP1Name.Name = "TextBox_MOBMVP1Name"
        Me.TextBox_MOBMVP1Name.ReadOnly = True
        Me.TextBox_MOBMVP1Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBMVP1Name.TabIndex = 212
        Me.TextBox_MOBMVP1Name.Tag = "11"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 75)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 213
        Me.Label54.Text = "MVP2"
        '
        'TextBox_MOBMVP2id
        '
        Me.TextBox_MOBMVP2id.Location = New System.Drawing.Point(48, 74)
        Me.TextBox_MOBMVP2id.Name = "TextBox_MOBMVP2id"
        Me.TextBox_MOBMVP2id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBMVP2id.TabIndex = 214
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(108, 75)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 215
        Me.Label51.Text = "几率"
        '
        'TextBox_MOBMVP2per
        '
        Me.TextBox_MOBMVP2per.Location = New System.Drawing.Point(142, 74)
        Me.TextBox_MOBMVP2per.Name = "TextBox_MOBMVP2per"
        Me.TextBox_MOBMVP2per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBMVP2per.TabIndex = 216
        '
        'TextBox_MOBMVP2Name
        '
        Me.TextBox_MOBMVP2Name.Location = New System.Drawing.Point(198, 74)
        Me.TextBox_MOBMVP2Name.Name = "TextBox_MOBMVP2Name"
        Me.TextBox_MOBMVP2Name.ReadOnly = True
        Me.TextBox_MOBMVP2Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBMVP2Name.TabIndex = 217
        Me.TextBox_MOBMVP2Name.Tag = "12"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 102)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 218
        Me.Label53.Text = "MVP3"
        '
        'TextBox_MOBMVP3id
        '
        Me.TextBox_MOBMVP3id.Location = New System.Drawing.Point(48, 101)
        Me.TextBox_MOBMVP3id.Name = "TextBox_MOBMVP3id"
        Me.TextBox_MOBMVP3id.Size = New System.Drawing.Size(55, 21)
        Me.TextBox_MOBMVP3id.TabIndex = 219
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(108, 102)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 220
        Me.Label50.Text = "几率"
        '
        'TextBox_MOBMVP3per
        '
        Me.TextBox_MOBMVP3per.Location = New System.Drawing.Point(142, 101)
        Me.TextBox_MOBMVP3per.Name = "TextBox_MOBMVP3per"
        Me.TextBox_MOBMVP3per.Size = New System.Drawing.Size(50, 21)
        Me.TextBox_MOBMVP3per.TabIndex = 221
        '
        'TextBox_MOBMVP3Name
        '
        Me.TextBox_MOBMVP3Name.Location = New System.Drawing.Point(198, 101)
        Me.TextBox_MOBMVP3Name.Name = "TextBox_MOBMVP3Name"
        Me.TextBox_MOBMVP3Name.ReadOnly = True
        Me.TextBox_MOBMVP3Name.Size = New System.Drawing.Size(172, 21)
        Me.TextBox_MOBMVP3Name.TabIndex = 222
        Me.TextBox_MOBMVP3Name.Tag = "13"
        '
        'GroupBox_Mobster
        '
        Me.GroupBox_Mobster.Controls.Add(Me.Button4)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_MobRet)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_SaveFile)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_MobFileUpdate)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_SavePath)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_LoadPath)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_DeleteFile)
        Me.GroupBox_Mobster.Controls.Add(Me.Button_AppendFile)
        Me.GroupBox_Mobster.Controls.Add(Me.RichTextBox_Mobster)
        Me.GroupBox_Mobster.Controls.Add(Me.ListBox_Mobster)
        Me.GroupBox_Mobster.Controls.Add(Me.ListBox_MobsterFile)
        Me.GroupBox_Mobster.Location = New System.Drawing.Point(212, 440)
        Me.GroupBox_Mobster.Name = "GroupBox_Mobster"
        Me.GroupBox_Mobster.Size = New System.Drawing.Size(774, 172)
        Me.GroupBox_Mobster.TabIndex = 223
        Me.GroupBox_Mobster.TabStop = False
        Me.GroupBox_Mobster.Text = "魔物分布"
        '
        'ListBox_MobsterFile
        '
        Me.ListBox_MobsterFile.FormattingEnabled = True
        Me.ListBox_MobsterFile.HorizontalScrollbar = True
        Me.ListBox_MobsterFile.Location = New System.Drawing.Point(6, 20)
        Me.ListBox_MobsterFile.Name = "ListBox_MobsterFile"
        Me.ListBox_MobsterFile.Size = New System.Drawing.Size(220, 146)
        Me.ListBox_MobsterFile.TabIndex = 224
        '
        'ListBox_Mobster
        '
        Me.ListBox_Mobster.FormattingEnabled = True
        Me.ListBox_Mobster.HorizontalScrollbar = True
        Me.ListBox_Mobster.Location = New System.Drawing.Point(232, 20)
        Me.ListBox_Mobster.Name = "ListBox_Mobster"
        Me.ListBox_Mobster.Size = New System.Drawing.Size(374, 146)
        Me.ListBox_Mobster.TabIndex = 225
        '
        'RichTextBox_Mobster
        '
        Me.RichTextBox_Mobster.Location = New System.Drawing.Point(232, 20)
        Me.RichTextBox_Mobster.Name = "RichTextBox_Mobster"
        Me.RichTextBox_Mobster.Size = New System.Drawing.Size(374, 146)
        Me.RichTextBox_Mobster.TabIndex = 226
        Me.RichTextBox_Mobster.Text = ""
        Me.RichTextBox_Mobster.Visible = False
        Me.RichTextBox_Mobster.WordWrap = False
        '
        'Button_AppendFile
        '
        Me.Button_AppendFile.Location = New System.Drawing.Point(612, 20)
        Me.Button_AppendFile.Name = "Button_AppendFile"
        Me.Button_AppendFile.Size = New System.Drawing.Size(76, 23)
        Me.Button_AppendFile.TabIndex = 227
        Me.Button_AppendFile.Text = "添加文件"
        '
        'Button_DeleteFile
        '
        Me.Button_DeleteFile.Location = New System.Drawing.Point(612, 56)
        Me.Button_DeleteFile.Name = "Button_DeleteFile"
        Me.Button_DeleteFile.Size = New System.Drawing.Size(76, 23)
        Me.Button_DeleteFile.TabIndex = 228
        Me.Button_DeleteFile.Text = "删除文件"
        '
        'Button_LoadPath
        '
        Me.Button_LoadPath.Location = New System.Drawing.Point(612, 92)
        Me.Button_LoadPath.Name = "Button_LoadPath"
        Me.Button_LoadPath.Size = New System.Drawing.Size(76, 23)
        Me.Button_LoadPath.TabIndex = 229
        Me.Button_LoadPath.Text = "读取列表"
        '
        'Button_SavePath
        '
        Me.Button_SavePath.Location = New System.Drawing.Point(612, 128)
        Me.Button_SavePath.Name = "Button_SavePath"
        Me.Button_SavePath.Size = New System.Drawing.Size(76, 23)
        Me.Button_SavePath.TabIndex = 230
        Me.Button_SavePath.Text = "保存列表"
        '
        'Button_MobFileUpdate
        '
        Me.Button_MobFileUpdate.Location = New System.Drawing.Point(692, 20)
        Me.Button_MobFileUpdate.Name = "Button_MobFileUpdate"
        Me.Button_MobFileUpdate.Size = New System.Drawing.Size(76, 23)
        Me.Button_MobFileUpdate.TabIndex = 231
        Me.Button_MobFileUpdate.Text = "更新文本"
        '
        'Button_SaveFile
        '
        Me.Button_SaveFile.Location = New System.Drawing.Point(692, 56)
        Me.Button_SaveFile.Name = "Button_SaveFile"
        Me.Button_SaveFile.Size = New System.Drawing.Size(76, 23)
        Me.Button_SaveFile.TabIndex = 232
        Me.Button_SaveFile.Text = "保存文件"
        '
        'Button_MobRet
        '
        Me.Button_MobRet.Location = New System.Drawing.Point(692, 92)
        Me.Button_MobRet.Name = "Button_MobRet"
        Me.Button_MobRet.Size = New System.Drawing.Size(76, 23)
        Me.Button_MobRet.TabIndex = 233
        Me.Button_MobRet.Text = "返回"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(692, 128)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 23)
        Me.Button4.TabIndex = 234
        Me.Button4.Text = "Button4"
        '
        'GroupBox_MobSkList
        '
        Me.GroupBox_MobSkList.Controls.Add(Me.ListBox_MobSk)
        Me.GroupBox_MobSkList.Controls.Add(Me.TextBox_MOBSKFilter)
        Me.GroupBox_MobSkList.Controls.Add(Me.ComboBox_MOBSKFilter)
        Me.GroupBox_MobSkList.Controls.Add(Me.Label89)
        Me.GroupBox_MobSkList.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_MobSkList.Name = "GroupBox_MobSkList"
        Me.GroupBox_MobSkList.Size = New System.Drawing.Size(300, 606)
        Me.GroupBox_MobSkList.TabIndex = 235
        Me.GroupBox_MobSkList.TabStop = False
        Me.GroupBox_MobSkList.Text = "魔物技能列表"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 19)
        Me.Label89.Name = "Label89"
        Me.Label89.TabIndex = 236
        Me.Label89.Text = "过滤"
        '
        'ComboBox_MOBSKFilter
        '
        Me.ComboBox_MOBSKFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MOBSKFilter.FormattingEnabled = True
        Me.ComboBox_MOBSKFilter.Location = New System.Drawing.Point(40, 17)
        Me.ComboBox_MOBSKFilter.Name = "ComboBox_MOBSKFilter"
        Me.ComboBox_MOBSKFilter.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox_MOBSKFilter.TabIndex = 237
        '
        'TextBox_MOBSKFilter
        '
        Me.TextBox_MOBSKFilter.Location = New System.Drawing.Point(166, 17)
        Me.TextBox_MOBSKFilter.Name = "TextBox_MOBSKFilter"
        Me.TextBox_MOBSKFilter.Size = New System.Drawing.Size(128, 21)
        Me.TextBox_MOBSKFilter.TabIndex = 238
        '
        'ListBox_MobSk
        '
        Me.ListBox_MobSk.FormattingEnabled = True
        Me.ListBox_MobSk.Location = New System.Drawing.Point(6, 44)
        Me.ListBox_MobSk.Name = "ListBox_MobSk"
        Me.ListBox_MobSk.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox_MobSk.Size = New System.Drawing.Size(288, 550)
        Me.ListBox_MobSk.TabIndex = 239
        '
        'GroupBox_MobSkInfo
        '
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKtalk)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label105)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKemotion)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label145)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKval5)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label101)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKval4)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label93)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKval3)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label104)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKval2)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label102)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKval1)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label92)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKcondition_value)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label100)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKcondition_type)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label99)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKtarget)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label103)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKcancelable)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label98)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKdelay)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label97)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKcasttime)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label90)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKrate)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label95)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKSKILL_LV)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label96)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKSKILL_ID)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label83)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKSTATE)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label91)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKinfo)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label135)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.TextBox_MOBSKID)
        Me.GroupBox_MobSkInfo.Controls.Add(Me.Label146)
        Me.GroupBox_MobSkInfo.Location = New System.Drawing.Point(312, 6)
        Me.GroupBox_MobSkInfo.Name = "GroupBox_MobSkInfo"
        Me.GroupBox_MobSkInfo.Size = New System.Drawing.Size(674, 300)
        Me.GroupBox_MobSkInfo.TabIndex = 240
        Me.GroupBox_MobSkInfo.TabStop = False
        Me.GroupBox_MobSkInfo.Text = "技能信息"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(8, 21)
        Me.Label146.Name = "Label146"
        Me.Label146.TabIndex = 241
        Me.Label146.Text = "魔物编号"
        '
        'TextBox_MOBSKID
        '
        Me.TextBox_MOBSKID.Location = New System.Drawing.Point(80, 20)
        Me.TextBox_MOBSKID.Name = "TextBox_MOBSKID"
        Me.TextBox_MOBSKID.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKID.TabIndex = 242
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(8, 48)
        Me.Label135.Name = "Label135"
        Me.Label135.TabIndex = 243
        Me.Label135.Text = "说明"
        '
        'TextBox_MOBSKinfo
        '
        Me.TextBox_MOBSKinfo.Location = New System.Drawing.Point(80, 47)
        Me.TextBox_MOBSKinfo.Name = "TextBox_MOBSKinfo"
        Me.TextBox_MOBSKinfo.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKinfo.TabIndex = 244
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(8, 75)
        Me.Label91.Name = "Label91"
        Me.Label91.TabIndex = 245
        Me.Label91.Text = "状态"
        '
        'TextBox_MOBSKSTATE
        '
        Me.TextBox_MOBSKSTATE.Location = New System.Drawing.Point(80, 74)
        Me.TextBox_MOBSKSTATE.Name = "TextBox_MOBSKSTATE"
        Me.TextBox_MOBSKSTATE.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKSTATE.TabIndex = 246
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(8, 102)
        Me.Label83.Name = "Label83"
        Me.Label83.TabIndex = 247
        Me.Label83.Text = "技能编号"
        '
        'TextBox_MOBSKSKILL_ID
        '
        Me.TextBox_MOBSKSKILL_ID.Location = New System.Drawing.Point(80, 101)
        Me.TextBox_MOBSKSKILL_ID.Name = "TextBox_MOBSKSKILL_ID"
        Me.TextBox_MOBSKSKILL_ID.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKSKILL_ID.TabIndex = 248
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(8, 129)
        Me.Label96.Name = "Label96"
        Me.Label96.TabIndex = 249
        Me.Label96.Text = "技能等级"
        '
        'TextBox_MOBSKSKILL_LV
        '
        Me.TextBox_MOBSKSKILL_LV.Location = New System.Drawing.Point(80, 128)
        Me.TextBox_MOBSKSKILL_LV.Name = "TextBox_MOBSKSKILL_LV"
        Me.TextBox_MOBSKSKILL_LV.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKSKILL_LV.TabIndex = 250
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(8, 156)
        Me.Label95.Name = "Label95"
        Me.Label95.TabIndex = 251
        Me.Label95.Text = "几率"
        '
        'TextBox_MOBSKrate
        '
        Me.TextBox_MOBSKrate.Location = New System.Drawing.Point(80, 155)
        Me.TextBox_MOBSKrate.Name = "TextBox_MOBSKrate"
        Me.TextBox_MOBSKrate.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKrate.TabIndex = 252
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(8, 183)
        Me.Label90.Name = "Label90"
        Me.Label90.TabIndex = 253
        Me.Label90.Text = "咏唱时间"
        '
        'TextBox_MOBSKcasttime
        '
        Me.TextBox_MOBSKcasttime.Location = New System.Drawing.Point(80, 182)
        Me.TextBox_MOBSKcasttime.Name = "TextBox_MOBSKcasttime"
        Me.TextBox_MOBSKcasttime.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKcasttime.TabIndex = 254
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(8, 210)
        Me.Label97.Name = "Label97"
        Me.Label97.TabIndex = 255
        Me.Label97.Text = "延迟"
        '
        'TextBox_MOBSKdelay
        '
        Me.TextBox_MOBSKdelay.Location = New System.Drawing.Point(80, 209)
        Me.TextBox_MOBSKdelay.Name = "TextBox_MOBSKdelay"
        Me.TextBox_MOBSKdelay.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKdelay.TabIndex = 256
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(8, 237)
        Me.Label98.Name = "Label98"
        Me.Label98.TabIndex = 257
        Me.Label98.Text = "可否中断"
        '
        'TextBox_MOBSKcancelable
        '
        Me.TextBox_MOBSKcancelable.Location = New System.Drawing.Point(80, 236)
        Me.TextBox_MOBSKcancelable.Name = "TextBox_MOBSKcancelable"
        Me.TextBox_MOBSKcancelable.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKcancelable.TabIndex = 258
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(8, 264)
        Me.Label103.Name = "Label103"
        Me.Label103.TabIndex = 259
        Me.Label103.Text = "目标"
        '
        'TextBox_MOBSKtarget
        '
        Me.TextBox_MOBSKtarget.Location = New System.Drawing.Point(80, 263)
        Me.TextBox_MOBSKtarget.Name = "TextBox_MOBSKtarget"
        Me.TextBox_MOBSKtarget.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKtarget.TabIndex = 260
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(338, 21)
        Me.Label99.Name = "Label99"
        Me.Label99.TabIndex = 261
        Me.Label99.Text = "条件"
        '
        'TextBox_MOBSKcondition_type
        '
        Me.TextBox_MOBSKcondition_type.Location = New System.Drawing.Point(410, 20)
        Me.TextBox_MOBSKcondition_type.Name = "TextBox_MOBSKcondition_type"
        Me.TextBox_MOBSKcondition_type.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKcondition_type.TabIndex = 262
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(338, 48)
        Me.Label100.Name = "Label100"
        Me.Label100.TabIndex = 263
        Me.Label100.Text = "条件值"
        '
        'TextBox_MOBSKcondition_value
        '
        Me.TextBox_MOBSKcondition_value.Location = New System.Drawing.Point(410, 47)
        Me.TextBox_MOBSKcondition_value.Name = "TextBox_MOBSKcondition_value"
        Me.TextBox_MOBSKcondition_value.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKcondition_value.TabIndex = 264
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(338, 75)
        Me.Label92.Name = "Label92"
        Me.Label92.TabIndex = 265
        Me.Label92.Text = "值1"
        '
        'TextBox_MOBSKval1
        '
        Me.TextBox_MOBSKval1.Location = New System.Drawing.Point(410, 74)
        Me.TextBox_MOBSKval1.Name = "TextBox_MOBSKval1"
        Me.TextBox_MOBSKval1.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKval1.TabIndex = 266
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(338, 102)
        Me.Label102.Name = "Label102"
        Me.Label102.TabIndex = 267
        Me.Label102.Text = "值2"
        '
        'TextBox_MOBSKval2
        '
        Me.TextBox_MOBSKval2.Location = New System.Drawing.Point(410, 101)
        Me.TextBox_MOBSKval2.Name = "TextBox_MOBSKval2"
        Me.TextBox_MOBSKval2.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKval2.TabIndex = 268
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(338, 129)
        Me.Label104.Name = "Label104"
        Me.Label104.TabIndex = 269
        Me.Label104.Text = "值3"
        '
        'TextBox_MOBSKval3
        '
        Me.TextBox_MOBSKval3.Location = New System.Drawing.Point(410, 128)
        Me.TextBox_MOBSKval3.Name = "TextBox_MOBSKval3"
        Me.TextBox_MOBSKval3.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKval3.TabIndex = 270
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(338, 156)
        Me.Label93.Name = "Label93"
        Me.Label93.TabIndex = 271
        Me.Label93.Text = "值4"
        '
        'TextBox_MOBSKval4
        '
        Me.TextBox_MOBSKval4.Location = New System.Drawing.Point(410, 155)
        Me.TextBox_MOBSKval4.Name = "TextBox_MOBSKval4"
        Me.TextBox_MOBSKval4.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKval4.TabIndex = 272
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(338, 183)
        Me.Label101.Name = "Label101"
        Me.Label101.TabIndex = 273
        Me.Label101.Text = "值5"
        '
        'TextBox_MOBSKval5
        '
        Me.TextBox_MOBSKval5.Location = New System.Drawing.Point(410, 182)
        Me.TextBox_MOBSKval5.Name = "TextBox_MOBSKval5"
        Me.TextBox_MOBSKval5.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKval5.TabIndex = 274
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(338, 210)
        Me.Label145.Name = "Label145"
        Me.Label145.TabIndex = 275
        Me.Label145.Text = "表情"
        '
        'TextBox_MOBSKemotion
        '
        Me.TextBox_MOBSKemotion.Location = New System.Drawing.Point(410, 209)
        Me.TextBox_MOBSKemotion.Name = "TextBox_MOBSKemotion"
        Me.TextBox_MOBSKemotion.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKemotion.TabIndex = 276
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(338, 237)
        Me.Label105.Name = "Label105"
        Me.Label105.TabIndex = 277
        Me.Label105.Text = "对话"
        '
        'TextBox_MOBSKtalk
        '
        Me.TextBox_MOBSKtalk.Location = New System.Drawing.Point(410, 236)
        Me.TextBox_MOBSKtalk.Name = "TextBox_MOBSKtalk"
        Me.TextBox_MOBSKtalk.Size = New System.Drawing.Size(240, 21)
        Me.TextBox_MOBSKtalk.TabIndex = 278
        '
        'Button_MOBSKAppend
        '
        Me.Button_MOBSKAppend.Location = New System.Drawing.Point(312, 312)
        Me.Button_MOBSKAppend.Name = "Button_MOBSKAppend"
        Me.Button_MOBSKAppend.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBSKAppend.TabIndex = 279
        Me.Button_MOBSKAppend.Text = "添加"
        '
        'Button_MOBSKModify
        '
        Me.Button_MOBSKModify.Location = New System.Drawing.Point(393, 312)
        Me.Button_MOBSKModify.Name = "Button_MOBSKModify"
        Me.Button_MOBSKModify.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBSKModify.TabIndex = 280
        Me.Button_MOBSKModify.Text = "修改"
        '
        'Button_MOBSKDelete
        '
        Me.Button_MOBSKDelete.Location = New System.Drawing.Point(474, 312)
        Me.Button_MOBSKDelete.Name = "Button_MOBSKDelete"
        Me.Button_MOBSKDelete.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBSKDelete.TabIndex = 281
        Me.Button_MOBSKDelete.Text = "删除"
        '
        'Button_MOBSKSave
        '
        Me.Button_MOBSKSave.Location = New System.Drawing.Point(555, 312)
        Me.Button_MOBSKSave.Name = "Button_MOBSKSave"
        Me.Button_MOBSKSave.Size = New System.Drawing.Size(75, 23)
        Me.Button_MOBSKSave.TabIndex = 282
        Me.Button_MOBSKSave.Text = "保存"
        '
        'RichMobSkInfo
        '
        Me.RichMobSkInfo.Location = New System.Drawing.Point(312, 342)
        Me.RichMobSkInfo.Name = "RichMobSkInfo"
        Me.RichMobSkInfo.Size = New System.Drawing.Size(674, 270)
        Me.RichMobSkInfo.TabIndex = 283
        Me.RichMobSkInfo.Text = ""
        '
        'GroupBox_DBPath
        '
        Me.GroupBox_DBPath.Controls.Add(Me.Button_Open6)
        Me.GroupBox_DBPath.Controls.Add(Me.TextBox_MOBSKDb2)
        Me.GroupBox_DBPath.Controls.Add(Me.Label82)
        Me.GroupBox_DBPath.Controls.Add(Me.Button_Open5)
        Me.GroupBox_DBPath.Controls.Add(Me.TextBox_MOBSKDb)
        Me.GroupBox_DBPath.Controls.Add(Me.Label80)
        Me.GroupBox_DBPath.Controls.Add(Me.Button_Open4)
        Me.GroupBox_DBPath.Controls.Add(Me.TextBox_MOBDb2)
        Me.GroupBox_DBPath.Controls.Add(Me.Label81)
        Me.GroupBox_DBPath.Controls.Add(Me.Button_Open3)
        Me.GroupBox_DBPath.Controls.Add(Me.TextBox_MOBDb)
        Me.GroupBox_DBPath.Controls.Add(Me.Label84)
        Me.GroupBox_DBPath.Controls.Add(Me.Button_Open2)
        Me.GroupBox_DBPath.Controls.Add(Me.TextBox_ITEMDb2)
        Me.GroupBox_DBPath.Controls.Add(Me.Label85)
        Me.GroupBox_DBPath.Controls.Add(Me.Button_Open1)
        Me.GroupBox_DBPath.Controls.Add(Me.TextBox_ITEMDb)
        Me.GroupBox_DBPath.Controls.Add(Me.Label86)
        Me.GroupBox_DBPath.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_DBPath.Name = "GroupBox_DBPath"
        Me.GroupBox_DBPath.Size = New System.Drawing.Size(560, 190)
        Me.GroupBox_DBPath.TabIndex = 284
        Me.GroupBox_DBPath.TabStop = False
        Me.GroupBox_DBPath.Text = "数据库路径"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(8, 25)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(92, 16)
        Me.Label86.TabIndex = 285
        Me.Label86.Text = "item_db"
        '
        'TextBox_ITEMDb
        '
        Me.TextBox_ITEMDb.Location = New System.Drawing.Point(100, 24)
        Me.TextBox_ITEMDb.Name = "TextBox_ITEMDb"
        Me.TextBox_ITEMDb.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_ITEMDb.TabIndex = 286
        '
        'Button_Open1
        '
        Me.Button_Open1.Location = New System.Drawing.Point(476, 23)
        Me.Button_Open1.Name = "Button_Open1"
        Me.Button_Open1.Size = New System.Drawing.Size(75, 23)
        Me.Button_Open1.TabIndex = 287
        Me.Button_Open1.Tag = "item_db"
        Me.Button_Open1.Text = "浏览"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(8, 52)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(92, 16)
        Me.Label85.TabIndex = 288
        Me.Label85.Text = "item_db2"
        '
        'TextBox_ITEMDb2
        '
        Me.TextBox_ITEMDb2.Location = New System.Drawing.Point(100, 51)
        Me.TextBox_ITEMDb2.Name = "TextBox_ITEMDb2"
        Me.TextBox_ITEMDb2.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_ITEMDb2.TabIndex = 289
        '
        'Button_Open2
        '
        Me.Button_Open2.Location = New System.Drawing.Point(476, 50)
        Me.Button_Open2.Name = "Button_Open2"
        Me.Button_Open2.Size = New System.Drawing.Size(75, 23)
        Me.Button_Open2.TabIndex = 290
        Me.Button_Open2.Tag = "item_db2"
        Me.Button_Open2.Text = "浏览"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(8, 79)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(92, 16)
        Me.Label84.TabIndex = 291
        Me.Label84.Text = "mob_db"
        '
        'TextBox_MOBDb
        '
        Me.TextBox_MOBDb.Location = New System.Drawing.Point(100, 78)
        Me.TextBox_MOBDb.Name = "TextBox_MOBDb"
        Me.TextBox_MOBDb.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_MOBDb.TabIndex = 292
        '
        'Button_Open3
        '
        Me.Button_Open3.Location = New System.Drawing.Point(476, 77)
        Me.Button_Open3.Name = "Button_Open3"
        Me.Button_Open3.Size = New System.Drawing.Size(75, 23)
        Me.Button_Open3.TabIndex = 293
        Me.Button_Open3.Tag = "mob_db"
        Me.Button_Open3.Text = "浏览"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(8, 106)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(92, 16)
        Me.Label81.TabIndex = 294
        Me.Label81.Text = "mob_db2"
        '
        'TextBox_MOBDb2
        '
        Me.TextBox_MOBDb2.Location = New System.Drawing.Point(100, 105)
        Me.TextBox_MOBDb2.Name = "TextBox_MOBDb2"
        Me.TextBox_MOBDb2.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_MOBDb2.TabIndex = 295
        '
        'Button_Open4
        '
        Me.Button_Open4.Location = New System.Drawing.Point(476, 104)
        Me.Button_Open4.Name = "Button_Open4"
        Me.Button_Open4.Size = New System.Drawing.Size(75, 23)
        Me.Button_Open4.TabIndex = 296
        Me.Button_Open4.Tag = "mob_db2"
        Me.Button_Open4.Text = "浏览"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(8, 133)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(92, 16)
        Me.Label80.TabIndex = 297
        Me.Label80.Text = "mob_skill_db"
        '
        'TextBox_MOBSKDb
        '
        Me.TextBox_MOBSKDb.Location = New System.Drawing.Point(100, 132)
        Me.TextBox_MOBSKDb.Name = "TextBox_MOBSKDb"
        Me.TextBox_MOBSKDb.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_MOBSKDb.TabIndex = 298
        '
        'Button_Open5
        '
        Me.Button_Open5.Location = New System.Drawing.Point(476, 131)
        Me.Button_Open5.Name = "Button_Open5"
        Me.Button_Open5.Size = New System.Drawing.Size(75, 23)
        Me.Button_Open5.TabIndex = 299
        Me.Button_Open5.Tag = "mob_skill_db"
        Me.Button_Open5.Text = "浏览"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(8, 160)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(92, 16)
        Me.Label82.TabIndex = 300
        Me.Label82.Text = "mob_skill_db2"
        '
        'TextBox_MOBSKDb2
        '
        Me.TextBox_MOBSKDb2.Location = New System.Drawing.Point(100, 159)
        Me.TextBox_MOBSKDb2.Name = "TextBox_MOBSKDb2"
        Me.TextBox_MOBSKDb2.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_MOBSKDb2.TabIndex = 301
        '
        'Button_Open6
        '
        Me.Button_Open6.Location = New System.Drawing.Point(476, 158)
        Me.Button_Open6.Name = "Button_Open6"
        Me.Button_Open6.Size = New System.Drawing.Size(75, 23)
        Me.Button_Open6.TabIndex = 302
        Me.Button_Open6.Tag = "mob_skill_db2"
        Me.Button_Open6.Text = "浏览"
        '
        'GroupBox_BAKPATH
        '
        Me.GroupBox_BAKPATH.Controls.Add(Me.Button_BAKNow)
        Me.GroupBox_BAKPATH.Controls.Add(Me.CheckBox_BestrowInfo)
        Me.GroupBox_BAKPATH.Controls.Add(Me.CheckBox_AutoMKDir)
        Me.GroupBox_BAKPATH.Controls.Add(Me.Button_SETPATH)
        Me.GroupBox_BAKPATH.Controls.Add(Me.TextBox_BAKPath)
        Me.GroupBox_BAKPATH.Controls.Add(Me.Label94)
        Me.GroupBox_BAKPATH.Location = New System.Drawing.Point(6, 202)
        Me.GroupBox_BAKPATH.Name = "GroupBox_BAKPATH"
        Me.GroupBox_BAKPATH.Size = New System.Drawing.Size(560, 90)
        Me.GroupBox_BAKPATH.TabIndex = 303
        Me.GroupBox_BAKPATH.TabStop = False
        Me.GroupBox_BAKPATH.Text = "备份"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(8, 25)
        Me.Label94.Name = "Label94"
        Me.Label94.TabIndex = 304
        Me.Label94.Text = "备份路径"
        '
        'TextBox_BAKPath
        '
        Me.TextBox_BAKPath.Location = New System.Drawing.Point(100, 24)
        Me.TextBox_BAKPath.Name = "TextBox_BAKPath"
        Me.TextBox_BAKPath.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_BAKPath.TabIndex = 305
        '
        'Button_SETPATH
        '
        Me.Button_SETPATH.Location = New System.Drawing.Point(476, 23)
        Me.Button_SETPATH.Name = "Button_SETPATH"
        Me.Button_SETPATH.Size = New System.Drawing.Size(75, 23)
        Me.Button_SETPATH.TabIndex = 306
        Me.Button_SETPATH.Text = "选择"
        '
        'CheckBox_AutoMKDir
        '
        Me.CheckBox_AutoMKDir.AutoSize = True
        Me.CheckBox_AutoMKDir.Location = New System.Drawing.Point(10, 56)
        Me.CheckBox_AutoMKDir.Name = "CheckBox_AutoMKDir"
        Me.CheckBox_AutoMKDir.TabIndex = 307
        Me.CheckBox_AutoMKDir.Text = "按日期建立子目录"
        '
        'CheckBox_BestrowInfo
        '
        Me.CheckBox_BestrowInfo.AutoSize = True
        Me.CheckBox_BestrowInfo.Location = New System.Drawing.Point(200, 56)
        Me.CheckBox_BestrowInfo.Name = "CheckBox_BestrowInfo"
        Me.CheckBox_BestrowInfo.TabIndex = 308
        Me.CheckBox_BestrowInfo.Text = "覆盖前提示"
        '
        'Button_BAKNow
        '
        Me.Button_BAKNow.Location = New System.Drawing.Point(476, 54)
        Me.Button_BAKNow.Name = "Button_BAKNow"
        Me.Button_BAKNow.Size = New System.Drawing.Size(75, 23)
        Me.Button_BAKNow.TabIndex = 309
        Me.Button_BAKNow.Text = "立即备份"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RichTextBoxErr)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 298)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 314)
        Me.GroupBox2.TabIndex = 310
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "读取错误"
        '
        'RichTextBoxErr
        '
        Me.RichTextBoxErr.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBoxErr.Name = "RichTextBoxErr"
        Me.RichTextBoxErr.Size = New System.Drawing.Size(548, 288)
        Me.RichTextBoxErr.TabIndex = 311
        Me.RichTextBoxErr.Text = ""
        '
        'GroupBox_AthenaType
        '
        Me.GroupBox_AthenaType.Controls.Add(Me.Label107)
        Me.GroupBox_AthenaType.Controls.Add(Me.RadioAthena3)
        Me.GroupBox_AthenaType.Controls.Add(Me.RadioAthena2)
        Me.GroupBox_AthenaType.Controls.Add(Me.RadioAthena1)
        Me.GroupBox_AthenaType.Location = New System.Drawing.Point(572, 6)
        Me.GroupBox_AthenaType.Name = "GroupBox_AthenaType"
        Me.GroupBox_AthenaType.Size = New System.Drawing.Size(414, 124)
        Me.GroupBox_AthenaType.TabIndex = 312
        Me.GroupBox_AthenaType.TabStop = False
        Me.GroupBox_AthenaType.Text = "数据库格式"
        '
        'RadioAthena1
        '
        Me.RadioAthena1.AutoSize = True
        Me.RadioAthena1.Checked = True
        Me.RadioAthena1.Location = New System.Drawing.Point(10, 20)
        Me.RadioAthena1.Name = "RadioAthena1"
        Me.RadioAthena1.TabIndex = 313
        Me.RadioAthena1.TabStop = True
        Me.RadioAthena1.Text = "item_db 22列 / mob_db 58列"
        '
        'RadioAthena2
        '
        Me.RadioAthena2.AutoSize = True
        Me.RadioAthena2.Location = New System.Drawing.Point(10, 44)
        Me.RadioAthena2.Name = "RadioAthena2"
        Me.RadioAthena2.TabIndex = 314
        Me.RadioAthena2.Text = "item_db 21列 / mob_db 57列"
        '
        'RadioAthena3
        '
        Me.RadioAthena3.AutoSize = True
        Me.RadioAthena3.Location = New System.Drawing.Point(10, 68)
        Me.RadioAthena3.Name = "RadioAthena3"
        Me.RadioAthena3.TabIndex = 315
        Me.RadioAthena3.Text = "item_db 20列 / mob_db 57列"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(10, 94)
        Me.Label107.Name = "Label107"
        Me.Label107.TabIndex = 316
        Me.Label107.Text = "mob_skill_db 均为19列"
        '
        'GroupBox_DeleteApp
        '
        Me.GroupBox_DeleteApp.Controls.Add(Me.RadioDelete3)
        Me.GroupBox_DeleteApp.Controls.Add(Me.RadioDelete2)
        Me.GroupBox_DeleteApp.Controls.Add(Me.RadioDelete1)
        Me.GroupBox_DeleteApp.Location = New System.Drawing.Point(572, 136)
        Me.GroupBox_DeleteApp.Name = "GroupBox_DeleteApp"
        Me.GroupBox_DeleteApp.Size = New System.Drawing.Size(414, 100)
        Me.GroupBox_DeleteApp.TabIndex = 317
        Me.GroupBox_DeleteApp.TabStop = False
        Me.GroupBox_DeleteApp.Text = "删除方式"
        '
        'RadioDelete1
        '
        Me.RadioDelete1.AutoSize = True
        Me.RadioDelete1.Checked = True
        Me.RadioDelete1.Location = New System.Drawing.Point(10, 20)
        Me.RadioDelete1.Name = "RadioDelete1"
        Me.RadioDelete1.TabIndex = 318
        Me.RadioDelete1.TabStop = True
        Me.RadioDelete1.Text = "保留为注释行(//)"
        '
        'RadioDelete2
        '
        Me.RadioDelete2.AutoSize = True
        Me.RadioDelete2.Location = New System.Drawing.Point(10, 44)
        Me.RadioDelete2.Name = "RadioDelete2"
        Me.RadioDelete2.TabIndex = 319
        Me.RadioDelete2.Text = "删除整行"
        '
        'RadioDelete3
        '
        Me.RadioDelete3.AutoSize = True
        Me.RadioDelete3.Location = New System.Drawing.Point(10, 68)
        Me.RadioDelete3.Name = "RadioDelete3"
        Me.RadioDelete3.TabIndex = 320
        Me.RadioDelete3.Text = "保留为空行"
        '
        'GroupBox_SETAndConfig
        '
        Me.GroupBox_SETAndConfig.Controls.Add(Me.Button_SaveConfig)
        Me.GroupBox_SETAndConfig.Controls.Add(Me.Button_EnableConfig)
        Me.GroupBox_SETAndConfig.Location = New System.Drawing.Point(572, 242)
        Me.GroupBox_SETAndConfig.Name = "GroupBox_SETAndConfig"
        Me.GroupBox_SETAndConfig.Size = New System.Drawing.Size(414, 50)
        Me.GroupBox_SETAndConfig.TabIndex = 321
        Me.GroupBox_SETAndConfig.TabStop = False
        Me.GroupBox_SETAndConfig.Text = "配置"
        '
        'Button_EnableConfig
        '
        Me.Button_EnableConfig.Location = New System.Drawing.Point(10, 18)
        Me.Button_EnableConfig.Name = "Button_EnableConfig"
        Me.Button_EnableConfig.Size = New System.Drawing.Size(120, 23)
        Me.Button_EnableConfig.TabIndex = 322
        Me.Button_EnableConfig.Text = "应用配置"
        '
        'Button_SaveConfig
        '
        Me.Button_SaveConfig.Location = New System.Drawing.Point(140, 18)
        Me.Button_SaveConfig.Name = "Button_SaveConfig"
        Me.Button_SaveConfig.Size = New System.Drawing.Size(120, 23)
        Me.Button_SaveConfig.TabIndex = 323
        Me.Button_SaveConfig.Text = "保存配置"
        '
        'GroupBox_MyInfo
        '
        Me.GroupBox_MyInfo.Controls.Add(Me.Label106)
        Me.GroupBox_MyInfo.Location = New System.Drawing.Point(572, 298)
        Me.GroupBox_MyInfo.Name = "GroupBox_MyInfo"
        Me.GroupBox_MyInfo.Size = New System.Drawing.Size(414, 314)
        Me.GroupBox_MyInfo.TabIndex = 324
        Me.GroupBox_MyInfo.TabStop = False
        Me.GroupBox_MyInfo.Text = "说明"
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(10, 20)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(394, 288)
        Me.Label106.TabIndex = 325
        Me.Label106.Text = "道具、魔物、魔物技能数据库编辑器。" & vbCrLf & "" & vbCrLf & "先在「数据库路径」中选择数据表，选择格式后按「应用配置」读取。" & vbCrLf & "「保存配置」把设置写入程序目录下的 Config.dat，下次启动时自动读取。"
        '
        'ContextMenuStrip_ITEMType
        '
        Me.ContextMenuStrip_ITEMType.Name = "ContextMenuStrip_ITEMType"
        Me.ContextMenuStrip_ITEMType.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_ITEMRefine
        '
        Me.ContextMenuStrip_ITEMRefine.Name = "ContextMenuStrip_ITEMRefine"
        Me.ContextMenuStrip_ITEMRefine.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_ITEMGender
        '
        Me.ContextMenuStrip_ITEMGender.Name = "ContextMenuStrip_ITEMGender"
        Me.ContextMenuStrip_ITEMGender.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_MOBScale
        '
        Me.ContextMenuStrip_MOBScale.Name = "ContextMenuStrip_MOBScale"
        Me.ContextMenuStrip_MOBScale.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_MOBRace
        '
        Me.ContextMenuStrip_MOBRace.Name = "ContextMenuStrip_MOBRace"
        Me.ContextMenuStrip_MOBRace.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_MOBSKSTATE
        '
        Me.ContextMenuStrip_MOBSKSTATE.Name = "ContextMenuStrip_MOBSKSTATE"
        Me.ContextMenuStrip_MOBSKSTATE.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_MOBSKtarget
        '
        Me.ContextMenuStrip_MOBSKtarget.Name = "ContextMenuStrip_MOBSKtarget"
        Me.ContextMenuStrip_MOBSKtarget.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_MOBSKcancelable
        '
        Me.ContextMenuStrip_MOBSKcancelable.Name = "ContextMenuStrip_MOBSKcancelable"
        Me.ContextMenuStrip_MOBSKcancelable.Size = New System.Drawing.Size(61, 4)
        '
        'ContextMenuStrip_MOBSKcondition_type
        '
        Me.ContextMenuStrip_MOBSKcondition_type.Name = "ContextMenuStrip_MOBSKcondition_type"
        Me.ContextMenuStrip_MOBSKcondition_type.Size = New System.Drawing.Size(61, 4)
        '
        'FrmEditor
        '
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.TabControl_Editor)
        Me.Controls.Add(Me.Pane_DeskTop)
        Me.Name = "FrmEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据库编辑器"
        Me.GroupBox_MyInfo.ResumeLayout(False)
        Me.GroupBox_MyInfo.PerformLayout()
        Me.GroupBox_SETAndConfig.ResumeLayout(False)
        Me.GroupBox_SETAndConfig.PerformLayout()
        Me.GroupBox_DeleteApp.ResumeLayout(False)
        Me.GroupBox_DeleteApp.PerformLayout()
        Me.GroupBox_AthenaType.ResumeLayout(False)
        Me.GroupBox_AthenaType.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox_BAKPATH.ResumeLayout(False)
        Me.GroupBox_BAKPATH.PerformLayout()
        Me.GroupBox_DBPath.ResumeLayout(False)
        Me.GroupBox_DBPath.PerformLayout()
        Me.GroupBox_MobSkInfo.ResumeLayout(False)
        Me.GroupBox_MobSkInfo.PerformLayout()
        Me.GroupBox_MobSkList.ResumeLayout(False)
        Me.GroupBox_MobSkList.PerformLayout()
        Me.GroupBox_Mobster.ResumeLayout(False)
        Me.GroupBox_Mobster.PerformLayout()
        Me.GroupBox_MOBMVP.ResumeLayout(False)
        Me.GroupBox_MOBMVP.PerformLayout()
        Me.GroupBox_MOBDrop.ResumeLayout(False)
        Me.GroupBox_MOBDrop.PerformLayout()
        Me.GroupBox_MOBBASEINFO.ResumeLayout(False)
        Me.GroupBox_MOBBASEINFO.PerformLayout()
        Me.GroupBox_MOBList.ResumeLayout(False)
        Me.GroupBox_MOBList.PerformLayout()
        Me.GroupBox_ITEMOther.ResumeLayout(False)
        Me.GroupBox_ITEMOther.PerformLayout()
        Me.GroupBox_ITEMDropList.ResumeLayout(False)
        Me.GroupBox_ITEMDropList.PerformLayout()
        Me.GroupBox_ITEMINFO.ResumeLayout(False)
        Me.GroupBox_ITEMINFO.PerformLayout()
        Me.GroupBox_ITEMList.ResumeLayout(False)
        Me.GroupBox_ITEMList.PerformLayout()
        Me.TabPage_OPTION.ResumeLayout(False)
        Me.TabPage_OPTION.PerformLayout()
        Me.TabPage_MOBSK.ResumeLayout(False)
        Me.TabPage_MOBSK.PerformLayout()
        Me.TabPage_MOB.ResumeLayout(False)
        Me.TabPage_MOB.PerformLayout()
        Me.TabPage_ITEM.ResumeLayout(False)
        Me.TabPage_ITEM.PerformLayout()
        Me.TabControl_Editor.ResumeLayout(False)
        Me.Pane_DeskTop.ResumeLayout(False)
        Me.Pane_DeskTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' WithEvents lets event handlers attach to this button through Handles clauses. It sits in the
    ''' item tab's button row at y 392, between Append and Delete.
    ''' </summary>
    Friend WithEvents Button_ITEMModify As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMDelete As System.Windows.Forms.Button
    Friend WithEvents Button_OutputITEMDATA As System.Windows.Forms.Button
    ''' <summary>
    ''' Like the other dialog fields, this one instance is reused, so settings from an earlier save
    ''' carry over unless they are reassigned.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' This 540 by 164 box fills the left part of the item description group. The import, export
    ''' and update description buttons sit to its right.
    ''' </summary>
    Friend WithEvents RichTextBox_itemdesctable As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_Inputidnum2itemdesctable As System.Windows.Forms.Button
    Friend WithEvents Button_Outputidnum2itemdesctable As System.Windows.Forms.Button
    Friend WithEvents Button_ITEMDesc As System.Windows.Forms.Button
    Friend WithEvents Button_SCHEmptyDesc As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Mobster As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' HorizontalScrollbar is on, so entries wider than the 220-pixel list can still be scrolled
    ''' into view.
    ''' </summary>
    Friend WithEvents ListBox_MobsterFile As System.Windows.Forms.ListBox
    ''' <summary>
    ''' This box has exactly the same location and size as ListBox_Mobster and starts hidden. Making
    ''' it visible therefore covers the list in place. WordWrap is off, so each text line stays on
    ''' one row.
    ''' </summary>
    Friend WithEvents RichTextBox_Mobster As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_DeleteFile As System.Windows.Forms.Button
    Friend WithEvents Button_AppendFile As System.Windows.Forms.Button
    Friend WithEvents ListBox_Mobster As System.Windows.Forms.ListBox
    Friend WithEvents Button_DescHelp As System.Windows.Forms.Button
    Friend WithEvents Button_MobRet As System.Windows.Forms.Button
    Friend WithEvents Button_SaveFile As System.Windows.Forms.Button
    Friend WithEvents Button_MobFileUpdate As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' This button and Button_SavePath form the lower half of the button column at x 612 in the mob
    ''' distribution group.
    ''' </summary>
    Friend WithEvents Button_LoadPath As System.Windows.Forms.Button
    Friend WithEvents Button_SavePath As System.Windows.Forms.Button
    Friend WithEvents TextBox_MOBSKtalk As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    ''' <summary>
    ''' All three format radio buttons share GroupBox_AthenaType, so checking one clears the others.
    ''' RadioAthena1 is the one checked at startup.
    ''' </summary>
    Friend WithEvents RadioAthena3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAthena2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This label holds the note that mob_skill_db has one column count for all three format
    ''' choices.
    ''' </summary>
    Friend WithEvents Label107 As System.Windows.Forms.Label

    '----------------------------------------
    Private PointItem As DBPoint
    ''' <summary>
    ''' Each DBPoint is paired with a field of the same name plus a 2 suffix. Code that updates one
    ''' member of a pair must be checked against the matching member.
    ''' </summary>
    Private PointItem2 As DBPoint

    Private PointMob As DBPoint
    Private PointMob2 As DBPoint

    Private PointMobSk As DBPoint
    Private PointMobSk2 As DBPoint
    '----------------------------------------
    Private PointItemDrop As DBPoint
    ''' <summary>
    ''' PointDropPer is declared next to PointItemDrop, and PointDropPer2 next to PointItemDrop2, so
    ''' these four form two pairs. Keep each pair together when either one changes.
    ''' </summary>
    Private PointDropPer As DBPoint

    Private PointItemDrop2 As DBPoint
    Private PointDropPer2 As DBPoint
    '----------------------------------------

    Private PointMobInfo As DBMobPoint
    '----------------------------------------

    '----------------------------------------
End Class
