<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class APMAIN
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(APMAIN))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemUser = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuChngPSS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ລາຍການພະແນກToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ChangeBackGroundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ConnectDataBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.ເກບກຳຂມນToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານເຂາToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານອອກToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ລາຍການເອກະສານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານເຂາToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານອອກToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍການບອນນຳສງເອກະສານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານເຂາToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານອອກToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ບດສຳນວນເອກະສານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍການຜຮບເອກກະສານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍການຜເຊນເອກກະສານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ຄນຫາToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານເຂາToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານອອກToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ຕາມເງອນໄຂທວໄປToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍງານToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານເຂາToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ເອກະສານອອກToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CndClose = New System.Windows.Forms.Button
        Me.btnHR = New System.Windows.Forms.Button
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.btnServ = New System.Windows.Forms.Button
        Me.btnSALE = New System.Windows.Forms.Button
        Me.btnMKT = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ID = New System.Windows.Forms.ToolStripStatusLabel
        Me.Nm = New System.Windows.Forms.ToolStripStatusLabel
        Me.SecNm = New System.Windows.Forms.ToolStripStatusLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.MenuItemUser, Me.ToolStripSeparator3, Me.MenuChngPSS, Me.ToolStripSeparator5, Me.ລາຍການພະແນກToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(59, 29)
        Me.FileMenu.Text = "ລະບົບ"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(179, 30)
        Me.NewToolStripMenuItem.Text = "ຂໍ້ມູນສຳນັກງານ"
        '
        'MenuItemUser
        '
        Me.MenuItemUser.Image = CType(resources.GetObject("MenuItemUser.Image"), System.Drawing.Image)
        Me.MenuItemUser.ImageTransparentColor = System.Drawing.Color.Black
        Me.MenuItemUser.Name = "MenuItemUser"
        Me.MenuItemUser.Size = New System.Drawing.Size(179, 30)
        Me.MenuItemUser.Text = "ຂໍ້ມູນຜູ່ໃຊ້"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(176, 6)
        '
        'MenuChngPSS
        '
        Me.MenuChngPSS.Image = CType(resources.GetObject("MenuChngPSS.Image"), System.Drawing.Image)
        Me.MenuChngPSS.ImageTransparentColor = System.Drawing.Color.Black
        Me.MenuChngPSS.Name = "MenuChngPSS"
        Me.MenuChngPSS.Size = New System.Drawing.Size(179, 30)
        Me.MenuChngPSS.Text = "ປ່ຽນລະຫັດຜ່ານ"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(176, 6)
        '
        'ລາຍການພະແນກToolStripMenuItem
        '
        Me.ລາຍການພະແນກToolStripMenuItem.Name = "ລາຍການພະແນກToolStripMenuItem"
        Me.ລາຍການພະແນກToolStripMenuItem.Size = New System.Drawing.Size(179, 30)
        Me.ລາຍການພະແນກToolStripMenuItem.Text = "ລາຍການພະແນກ"
        Me.ລາຍການພະແນກToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(179, 30)
        Me.ToolStripMenuItem1.Text = "ສຳຮອງຂໍ້ມູນ"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(176, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(179, 30)
        Me.ExitToolStripMenuItem.Text = "ອອກໂປຣແກຣມ"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.ChangeBackGroundToolStripMenuItem, Me.ToolStripSeparator1, Me.ConnectDataBaseToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(80, 29)
        Me.HelpMenu.Text = "ຄຳແນະນຳ"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(220, 30)
        Me.ContentsToolStripMenuItem.Text = "ຄູ່ມືນຳໃຊ້"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(217, 6)
        '
        'ChangeBackGroundToolStripMenuItem
        '
        Me.ChangeBackGroundToolStripMenuItem.Name = "ChangeBackGroundToolStripMenuItem"
        Me.ChangeBackGroundToolStripMenuItem.Size = New System.Drawing.Size(220, 30)
        Me.ChangeBackGroundToolStripMenuItem.Text = "ປ່ຽນຮູບໜ້າຈໍ"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'ConnectDataBaseToolStripMenuItem
        '
        Me.ConnectDataBaseToolStripMenuItem.Name = "ConnectDataBaseToolStripMenuItem"
        Me.ConnectDataBaseToolStripMenuItem.Size = New System.Drawing.Size(220, 30)
        Me.ConnectDataBaseToolStripMenuItem.Text = "Connect DataBase"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DdToolStripMenuItem, Me.FffToolStripMenuItem, Me.GgToolStripMenuItem})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(220, 30)
        Me.TestToolStripMenuItem.Text = "test"
        '
        'DdToolStripMenuItem
        '
        Me.DdToolStripMenuItem.Name = "DdToolStripMenuItem"
        Me.DdToolStripMenuItem.Size = New System.Drawing.Size(102, 30)
        Me.DdToolStripMenuItem.Text = "dd"
        '
        'FffToolStripMenuItem
        '
        Me.FffToolStripMenuItem.Name = "FffToolStripMenuItem"
        Me.FffToolStripMenuItem.Size = New System.Drawing.Size(102, 30)
        Me.FffToolStripMenuItem.Text = "fff"
        '
        'GgToolStripMenuItem
        '
        Me.GgToolStripMenuItem.Name = "GgToolStripMenuItem"
        Me.GgToolStripMenuItem.Size = New System.Drawing.Size(102, 30)
        Me.GgToolStripMenuItem.Text = "gg"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuStrip.Font = New System.Drawing.Font("Phetsarath OT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ເກບກຳຂມນToolStripMenuItem, Me.ຄນຫາToolStripMenuItem, Me.ລາຍງານToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(6, 3, 0, 3)
        Me.MenuStrip.Size = New System.Drawing.Size(1121, 35)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ເກບກຳຂມນToolStripMenuItem
        '
        Me.ເກບກຳຂມນToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ເອກະສານເຂາToolStripMenuItem, Me.ເອກະສານອອກToolStripMenuItem, Me.ToolStripSeparator4, Me.ລາຍການເອກະສານToolStripMenuItem, Me.ToolStripSeparator6, Me.ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem, Me.ລາຍການບອນນຳສງເອກະສານToolStripMenuItem, Me.ToolStripSeparator7, Me.ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1, Me.ບດສຳນວນເອກະສານToolStripMenuItem, Me.ລາຍການຜຮບເອກກະສານToolStripMenuItem, Me.ລາຍການຜເຊນເອກກະສານToolStripMenuItem})
        Me.ເກບກຳຂມນToolStripMenuItem.Name = "ເກບກຳຂມນToolStripMenuItem"
        Me.ເກບກຳຂມນToolStripMenuItem.Size = New System.Drawing.Size(93, 29)
        Me.ເກບກຳຂມນToolStripMenuItem.Text = "ເກັບກຳຂໍ້ມູນ"
        '
        'ເອກະສານເຂາToolStripMenuItem
        '
        Me.ເອກະສານເຂາToolStripMenuItem.Name = "ເອກະສານເຂາToolStripMenuItem"
        Me.ເອກະສານເຂາToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ເອກະສານເຂາToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ເອກະສານເຂາToolStripMenuItem.Text = "ເອກະສານເຂົ້າ"
        '
        'ເອກະສານອອກToolStripMenuItem
        '
        Me.ເອກະສານອອກToolStripMenuItem.Name = "ເອກະສານອອກToolStripMenuItem"
        Me.ເອກະສານອອກToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ເອກະສານອອກToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ເອກະສານອອກToolStripMenuItem.Text = "ເອກະສານອອກ"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(278, 6)
        '
        'ລາຍການເອກະສານToolStripMenuItem
        '
        Me.ລາຍການເອກະສານToolStripMenuItem.Name = "ລາຍການເອກະສານToolStripMenuItem"
        Me.ລາຍການເອກະສານToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ລາຍການເອກະສານToolStripMenuItem.Text = "ລາຍການເອກະສານ"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(278, 6)
        '
        'ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem
        '
        Me.ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ເອກະສານເຂາToolStripMenuItem2, Me.ເອກະສານອອກToolStripMenuItem2})
        Me.ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem.Name = "ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem"
        Me.ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem.Text = "ລາຍການອົງກອນຜູ່ແຕ່ງ"
        '
        'ເອກະສານເຂາToolStripMenuItem2
        '
        Me.ເອກະສານເຂາToolStripMenuItem2.Name = "ເອກະສານເຂາToolStripMenuItem2"
        Me.ເອກະສານເຂາToolStripMenuItem2.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານເຂາToolStripMenuItem2.Text = "ເອກະສານເຂົ້າ"
        '
        'ເອກະສານອອກToolStripMenuItem2
        '
        Me.ເອກະສານອອກToolStripMenuItem2.Name = "ເອກະສານອອກToolStripMenuItem2"
        Me.ເອກະສານອອກToolStripMenuItem2.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານອອກToolStripMenuItem2.Text = "ເອກະສານອອກ"
        '
        'ລາຍການບອນນຳສງເອກະສານToolStripMenuItem
        '
        Me.ລາຍການບອນນຳສງເອກະສານToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ເອກະສານເຂາToolStripMenuItem3, Me.ເອກະສານອອກToolStripMenuItem3})
        Me.ລາຍການບອນນຳສງເອກະສານToolStripMenuItem.Name = "ລາຍການບອນນຳສງເອກະສານToolStripMenuItem"
        Me.ລາຍການບອນນຳສງເອກະສານToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ລາຍການບອນນຳສງເອກະສານToolStripMenuItem.Text = "ລາຍການບ່ອນນຳສົ່ງ"
        '
        'ເອກະສານເຂາToolStripMenuItem3
        '
        Me.ເອກະສານເຂາToolStripMenuItem3.Name = "ເອກະສານເຂາToolStripMenuItem3"
        Me.ເອກະສານເຂາToolStripMenuItem3.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານເຂາToolStripMenuItem3.Text = "ເອກະສານເຂົ້າ"
        '
        'ເອກະສານອອກToolStripMenuItem3
        '
        Me.ເອກະສານອອກToolStripMenuItem3.Name = "ເອກະສານອອກToolStripMenuItem3"
        Me.ເອກະສານອອກToolStripMenuItem3.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານອອກToolStripMenuItem3.Text = "ເອກະສານອອກ"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(278, 6)
        '
        'ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1
        '
        Me.ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1.Name = "ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1"
        Me.ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1.Size = New System.Drawing.Size(281, 30)
        Me.ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1.Text = "ລາຍການສະຖານທີ່ເກັບມ້ຽນສຳນວນ"
        '
        'ບດສຳນວນເອກະສານToolStripMenuItem
        '
        Me.ບດສຳນວນເອກະສານToolStripMenuItem.Name = "ບດສຳນວນເອກະສານToolStripMenuItem"
        Me.ບດສຳນວນເອກະສານToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ບດສຳນວນເອກະສານToolStripMenuItem.Text = "ບັດສຳນວນເອກະສານ"
        '
        'ລາຍການຜຮບເອກກະສານToolStripMenuItem
        '
        Me.ລາຍການຜຮບເອກກະສານToolStripMenuItem.Name = "ລາຍການຜຮບເອກກະສານToolStripMenuItem"
        Me.ລາຍການຜຮບເອກກະສານToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ລາຍການຜຮບເອກກະສານToolStripMenuItem.Text = "ລາຍການຜູ່ຮັບເອກກະສານ"
        '
        'ລາຍການຜເຊນເອກກະສານToolStripMenuItem
        '
        Me.ລາຍການຜເຊນເອກກະສານToolStripMenuItem.Name = "ລາຍການຜເຊນເອກກະສານToolStripMenuItem"
        Me.ລາຍການຜເຊນເອກກະສານToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ລາຍການຜເຊນເອກກະສານToolStripMenuItem.Text = "ລາຍການຜູ່ເຊັນເອກກະສານ"
        '
        'ຄນຫາToolStripMenuItem
        '
        Me.ຄນຫາToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ເອກະສານເຂາToolStripMenuItem1, Me.ເອກະສານອອກToolStripMenuItem1})
        Me.ຄນຫາToolStripMenuItem.Name = "ຄນຫາToolStripMenuItem"
        Me.ຄນຫາToolStripMenuItem.Size = New System.Drawing.Size(59, 29)
        Me.ຄນຫາToolStripMenuItem.Text = "ຄົ້ນຫາ"
        '
        'ເອກະສານເຂາToolStripMenuItem1
        '
        Me.ເອກະສານເຂາToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem})
        Me.ເອກະສານເຂາToolStripMenuItem1.Name = "ເອກະສານເຂາToolStripMenuItem1"
        Me.ເອກະສານເຂາToolStripMenuItem1.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານເຂາToolStripMenuItem1.Text = "ເອກະສານເຂົ້າ"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(187, 30)
        Me.ToolStripMenuItem3.Text = "ຕາມເງື່ອນໄຂທົ່ວໄປ"
        '
        'ຕາມເງອນໄຂກຳນດToolStripMenuItem
        '
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem.Name = "ຕາມເງອນໄຂກຳນດToolStripMenuItem"
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem.Size = New System.Drawing.Size(187, 30)
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem.Text = "ຕາມເງື່ອນໄຂກຳນົດ"
        '
        'ເອກະສານອອກToolStripMenuItem1
        '
        Me.ເອກະສານອອກToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ຕາມເງອນໄຂທວໄປToolStripMenuItem, Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem1})
        Me.ເອກະສານອອກToolStripMenuItem1.Name = "ເອກະສານອອກToolStripMenuItem1"
        Me.ເອກະສານອອກToolStripMenuItem1.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານອອກToolStripMenuItem1.Text = "ເອກະສານອອກ"
        '
        'ຕາມເງອນໄຂທວໄປToolStripMenuItem
        '
        Me.ຕາມເງອນໄຂທວໄປToolStripMenuItem.Name = "ຕາມເງອນໄຂທວໄປToolStripMenuItem"
        Me.ຕາມເງອນໄຂທວໄປToolStripMenuItem.Size = New System.Drawing.Size(187, 30)
        Me.ຕາມເງອນໄຂທວໄປToolStripMenuItem.Text = "ຕາມເງື່ອນໄຂທົ່ວໄປ"
        '
        'ຕາມເງອນໄຂກຳນດToolStripMenuItem1
        '
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem1.Name = "ຕາມເງອນໄຂກຳນດToolStripMenuItem1"
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem1.Size = New System.Drawing.Size(187, 30)
        Me.ຕາມເງອນໄຂກຳນດToolStripMenuItem1.Text = "ຕາມເງື່ອນໄຂກຳນົດ"
        '
        'ລາຍງານToolStripMenuItem
        '
        Me.ລາຍງານToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem, Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem})
        Me.ລາຍງານToolStripMenuItem.Name = "ລາຍງານToolStripMenuItem"
        Me.ລາຍງານToolStripMenuItem.Size = New System.Drawing.Size(69, 29)
        Me.ລາຍງານToolStripMenuItem.Text = "ລາຍງານ"
        '
        'ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem
        '
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ເອກະສານເຂາToolStripMenuItem4, Me.ເອກະສານອອກToolStripMenuItem4})
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem.Name = "ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem"
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem.Size = New System.Drawing.Size(173, 30)
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem.Text = "ລາຍງານສັງລວມ"
        '
        'ເອກະສານເຂາToolStripMenuItem4
        '
        Me.ເອກະສານເຂາToolStripMenuItem4.Name = "ເອກະສານເຂາToolStripMenuItem4"
        Me.ເອກະສານເຂາToolStripMenuItem4.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານເຂາToolStripMenuItem4.Text = "ເອກະສານເຂົ້າ"
        '
        'ເອກະສານອອກToolStripMenuItem4
        '
        Me.ເອກະສານອອກToolStripMenuItem4.Name = "ເອກະສານອອກToolStripMenuItem4"
        Me.ເອກະສານອອກToolStripMenuItem4.Size = New System.Drawing.Size(168, 30)
        Me.ເອກະສານອອກToolStripMenuItem4.Text = "ເອກະສານອອກ"
        '
        'ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem
        '
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1, Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1})
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem.Name = "ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem"
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem.Size = New System.Drawing.Size(173, 30)
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem.Text = "ລາຍງານສະຖີຕິ"
        '
        'ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1
        '
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1.Name = "ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1"
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1.Size = New System.Drawing.Size(168, 30)
        Me.ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1.Text = "ເອກະສານເຂົ້າ"
        '
        'ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1
        '
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1.Name = "ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1"
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1.Size = New System.Drawing.Size(168, 30)
        Me.ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1.Text = "ເອກະສານອອກ"
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.CndClose)
        Me.GroupBox1.Controls.Add(Me.btnHR)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Controls.Add(Me.btnServ)
        Me.GroupBox1.Controls.Add(Me.btnSALE)
        Me.GroupBox1.Controls.Add(Me.btnMKT)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 35)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(80, 620)
        Me.GroupBox1.TabIndex = 45529
        Me.GroupBox1.TabStop = False
        '
        'CndClose
        '
        Me.CndClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CndClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CndClose.Image = CType(resources.GetObject("CndClose.Image"), System.Drawing.Image)
        Me.CndClose.Location = New System.Drawing.Point(0, 362)
        Me.CndClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CndClose.Name = "CndClose"
        Me.CndClose.Size = New System.Drawing.Size(77, 84)
        Me.CndClose.TabIndex = 45534
        Me.CndClose.UseVisualStyleBackColor = False
        '
        'btnHR
        '
        Me.btnHR.Font = New System.Drawing.Font("Phetsarath OT", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHR.Image = CType(resources.GetObject("btnHR.Image"), System.Drawing.Image)
        Me.btnHR.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHR.Location = New System.Drawing.Point(0, 260)
        Me.btnHR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnHR.Name = "btnHR"
        Me.btnHR.Size = New System.Drawing.Size(77, 106)
        Me.btnHR.TabIndex = 7
        Me.btnHR.Text = "ຄົ້ນຫາ ເອກະສານ ອອກ"
        Me.btnHR.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnHR.UseVisualStyleBackColor = True
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNote.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.txtNote.Location = New System.Drawing.Point(-2, 434)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(79, 100)
        Me.txtNote.TabIndex = 5
        '
        'btnServ
        '
        Me.btnServ.Font = New System.Drawing.Font("Phetsarath OT", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServ.ForeColor = System.Drawing.Color.Blue
        Me.btnServ.Image = CType(resources.GetObject("btnServ.Image"), System.Drawing.Image)
        Me.btnServ.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnServ.Location = New System.Drawing.Point(0, 161)
        Me.btnServ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnServ.Name = "btnServ"
        Me.btnServ.Size = New System.Drawing.Size(77, 96)
        Me.btnServ.TabIndex = 2
        Me.btnServ.Text = "ຄົ້ນຫາ   ເອກະສານເຂົ້າ"
        Me.btnServ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnServ.UseVisualStyleBackColor = True
        '
        'btnSALE
        '
        Me.btnSALE.Font = New System.Drawing.Font("Phetsarath OT", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSALE.ForeColor = System.Drawing.Color.Black
        Me.btnSALE.Image = CType(resources.GetObject("btnSALE.Image"), System.Drawing.Image)
        Me.btnSALE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSALE.Location = New System.Drawing.Point(0, 76)
        Me.btnSALE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSALE.Name = "btnSALE"
        Me.btnSALE.Size = New System.Drawing.Size(77, 85)
        Me.btnSALE.TabIndex = 1
        Me.btnSALE.Text = "ເອກະສານ ອອກ"
        Me.btnSALE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSALE.UseVisualStyleBackColor = True
        '
        'btnMKT
        '
        Me.btnMKT.Font = New System.Drawing.Font("Phetsarath OT", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMKT.ForeColor = System.Drawing.Color.Black
        Me.btnMKT.Image = CType(resources.GetObject("btnMKT.Image"), System.Drawing.Image)
        Me.btnMKT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMKT.Location = New System.Drawing.Point(0, 4)
        Me.btnMKT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnMKT.Name = "btnMKT"
        Me.btnMKT.Size = New System.Drawing.Size(77, 70)
        Me.btnMKT.TabIndex = 0
        Me.btnMKT.Text = "ເອກະສານເຂົ້າ"
        Me.btnMKT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMKT.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Saysettha OT", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ID, Me.Nm, Me.SecNm})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 655)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1121, 29)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ID
        '
        Me.ID.Name = "ID"
        Me.ID.Size = New System.Drawing.Size(151, 24)
        Me.ID.Text = "ToolStripStatusLabel1"
        '
        'Nm
        '
        Me.Nm.Name = "Nm"
        Me.Nm.Size = New System.Drawing.Size(151, 24)
        Me.Nm.Text = "ToolStripStatusLabel2"
        '
        'SecNm
        '
        Me.SecNm.Name = "SecNm"
        Me.SecNm.Size = New System.Drawing.Size(151, 24)
        Me.SecNm.Text = "ToolStripStatusLabel1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(409, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 40)
        Me.Label1.TabIndex = 45532
        Me.Label1.Text = "Documents"
        Me.Label1.Visible = False
        '
        'APMAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1121, 684)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "APMAIN"
        Me.Text = "ການຄຸ້ມຄອງເອກະສານ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuChngPSS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnMKT As System.Windows.Forms.Button
    Friend WithEvents btnSALE As System.Windows.Forms.Button
    Friend WithEvents btnServ As System.Windows.Forms.Button
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents ChangeBackGroundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConnectDataBaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ເກບກຳຂມນToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານເຂາToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານອອກToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ຄນຫາToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານເຂາToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານອອກToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍງານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHR As System.Windows.Forms.Button
    Friend WithEvents ລາຍການເອກະສານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍການບອນນຳສງເອກະສານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ບດສຳນວນເອກະສານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍການຜຮບເອກກະສານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ເອກະສານເຂາToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານອອກToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານເຂາToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານອອກToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ລາຍການຜເຊນເອກກະສານToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ຕາມເງອນໄຂກຳນດToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ຕາມເງອນໄຂທວໄປToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ຕາມເງອນໄຂກຳນດToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານເຂາToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ເອກະສານອອກToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍງານສະຖຕເອກະສານເຂາToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍງານສະຖຕເອກະສານອອກToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ລາຍການພະແນກToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Nm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SecNm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CndClose As System.Windows.Forms.Button
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
