Partial Class frmSubnet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents cboBorrowBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNetClass As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblsubnet As System.Windows.Forms.TextBox
    Friend WithEvents lblNumSubs As System.Windows.Forms.TextBox
    Friend WithEvents lblHosts As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalHosts As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSubNum As System.Windows.Forms.TextBox
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents lblHostIP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtIP0 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtIP1 = New System.Windows.Forms.TextBox
        Me.txtIP2 = New System.Windows.Forms.TextBox
        Me.txtIP3 = New System.Windows.Forms.TextBox
        Me.cboBorrowBits = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblNetClass = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblsubnet = New System.Windows.Forms.TextBox
        Me.lblNumSubs = New System.Windows.Forms.TextBox
        Me.lblHosts = New System.Windows.Forms.TextBox
        Me.lblTotalHosts = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSubNum = New System.Windows.Forms.TextBox
        Me.txtHost = New System.Windows.Forms.TextBox
        Me.lblHostIP = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtIP0 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Size = New System.Drawing.Size(24, 22)
        Me.Label1.Text = "IP-"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtIP1
        '
        Me.txtIP1.Location = New System.Drawing.Point(62, 2)
        Me.txtIP1.MaxLength = 3
        Me.txtIP1.Size = New System.Drawing.Size(32, 22)
        Me.txtIP1.Text = ""
        '
        'txtIP2
        '
        Me.txtIP2.Location = New System.Drawing.Point(96, 2)
        Me.txtIP2.MaxLength = 3
        Me.txtIP2.Size = New System.Drawing.Size(32, 22)
        Me.txtIP2.Text = ""
        '
        'txtIP3
        '
        Me.txtIP3.Location = New System.Drawing.Point(130, 2)
        Me.txtIP3.MaxLength = 3
        Me.txtIP3.Size = New System.Drawing.Size(32, 22)
        Me.txtIP3.Text = ""
        '
        'cboBorrowBits
        '
        Me.cboBorrowBits.Location = New System.Drawing.Point(198, 4)
        Me.cboBorrowBits.Size = New System.Drawing.Size(40, 22)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(6, 32)
        Me.Label2.Size = New System.Drawing.Size(118, 20)
        Me.Label2.Text = "Network Class"
        '
        'lblNetClass
        '
        Me.lblNetClass.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNetClass.Location = New System.Drawing.Point(160, 34)
        Me.lblNetClass.Size = New System.Drawing.Size(38, 26)
        Me.lblNetClass.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 56)
        Me.Panel1.Size = New System.Drawing.Size(250, 2)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(2, 64)
        Me.Label3.Text = "Subnet Mask "
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(2, 90)
        Me.Label4.Text = "Subnets"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(2, 116)
        Me.Label5.Text = "Hosts / Subnet"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(2, 142)
        Me.Label6.Text = "Hosts"
        '
        'lblsubnet
        '
        Me.lblsubnet.Location = New System.Drawing.Point(116, 62)
        Me.lblsubnet.Size = New System.Drawing.Size(120, 22)
        Me.lblsubnet.Text = ""
        '
        'lblNumSubs
        '
        Me.lblNumSubs.Location = New System.Drawing.Point(116, 88)
        Me.lblNumSubs.Size = New System.Drawing.Size(120, 22)
        Me.lblNumSubs.Text = ""
        '
        'lblHosts
        '
        Me.lblHosts.Location = New System.Drawing.Point(116, 114)
        Me.lblHosts.Size = New System.Drawing.Size(120, 22)
        Me.lblHosts.Text = ""
        '
        'lblTotalHosts
        '
        Me.lblTotalHosts.Location = New System.Drawing.Point(116, 140)
        Me.lblTotalHosts.Size = New System.Drawing.Size(120, 22)
        Me.lblTotalHosts.Text = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-2, 164)
        Me.Panel2.Size = New System.Drawing.Size(268, 2)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(2, 172)
        Me.Label7.Size = New System.Drawing.Size(58, 20)
        Me.Label7.Text = "Subnet #"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(2, 200)
        Me.Label8.Size = New System.Drawing.Size(48, 20)
        Me.Label8.Text = "Host #"
        '
        'txtSubNum
        '
        Me.txtSubNum.Location = New System.Drawing.Point(162, 170)
        Me.txtSubNum.Size = New System.Drawing.Size(74, 22)
        Me.txtSubNum.Text = ""
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(162, 200)
        Me.txtHost.Size = New System.Drawing.Size(74, 22)
        Me.txtHost.Text = ""
        '
        'lblHostIP
        '
        Me.lblHostIP.Location = New System.Drawing.Point(2, 226)
        Me.lblHostIP.Size = New System.Drawing.Size(234, 22)
        Me.lblHostIP.Text = ""
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Reset |"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem2.Text = "Help"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "About"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Contents"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(166, 4)
        Me.Label9.Size = New System.Drawing.Size(28, 22)
        Me.Label9.Text = "Bits"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtIP0
        '
        Me.txtIP0.Location = New System.Drawing.Point(28, 2)
        Me.txtIP0.MaxLength = 3
        Me.txtIP0.Size = New System.Drawing.Size(32, 22)
        Me.txtIP0.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(64, 172)
        Me.Label10.Size = New System.Drawing.Size(96, 20)
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(64, 202)
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Size = New System.Drawing.Size(240, 266)
        Me.Panel3.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(74, 208)
        Me.Button2.Text = "Close"
        '
        'TextBox1
        '
        Me.TextBox1.Multiline = True
        Me.TextBox1.Size = New System.Drawing.Size(240, 180)
        Me.TextBox1.Text = ""
        '
        'frmSubnet
        '
        Me.ClientSize = New System.Drawing.Size(240, 293)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtIP0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblHostIP)
        Me.Controls.Add(Me.txtHost)
        Me.Controls.Add(Me.txtSubNum)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblTotalHosts)
        Me.Controls.Add(Me.lblHosts)
        Me.Controls.Add(Me.lblNumSubs)
        Me.Controls.Add(Me.lblsubnet)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblNetClass)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboBorrowBits)
        Me.Controls.Add(Me.txtIP3)
        Me.Controls.Add(Me.txtIP2)
        Me.Controls.Add(Me.txtIP1)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.MainMenu1
        Me.Text = "MxCalc- Subnet Calculator"

    End Sub

End Class
