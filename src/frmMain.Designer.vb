Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtLookUp As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectedIndex As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents OpenFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtSelectedItem As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelReadMe As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLookup As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblReadMe As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents lblSolsaRen As System.Windows.Forms.Label
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents pixHand As System.Windows.Forms.PictureBox
    Friend WithEvents lblFontSize As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFont As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBoxNotFound As System.Windows.Forms.PictureBox
    Friend WithEvents lblListBoxUpDown As System.Windows.Forms.Label
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBoxBar As System.Windows.Forms.PictureBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.txtLookUp = New System.Windows.Forms.TextBox
        Me.lblSelectedIndex = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.OpenFD = New System.Windows.Forms.OpenFileDialog
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtSelectedItem = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PanelReadMe = New System.Windows.Forms.Panel
        Me.lblReadMe = New System.Windows.Forms.TextBox
        Me.lblSolsaRen = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.lblStatus = New System.Windows.Forms.Label
        Me.PictureBoxLookup = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.PictureBoxBar = New System.Windows.Forms.PictureBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblListBoxUpDown = New System.Windows.Forms.Label
        Me.PictureBoxNotFound = New System.Windows.Forms.PictureBox
        Me.PictureBoxFont = New System.Windows.Forms.PictureBox
        Me.lblFontSize = New System.Windows.Forms.Label
        Me.pixHand = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem15)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem16)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.Text = "File"
        Me.MenuItem2.Text = "Open user FAQ-formatted file"
        Me.MenuItem3.Text = "-"
        Me.MenuItem4.Checked = True
        Me.MenuItem4.Text = "Load/reload MyEnglishFAQ"
        Me.MenuItem10.Text = "Load/reload MyIrregularNounFAQ"
        Me.MenuItem5.Text = "Load/reload MyIrregularVerbFAQ"
        Me.MenuItem11.Text = "Load/reload MyPrepositionFAQ"
        Me.MenuItem6.Text = "-"
        Me.MenuItem15.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem15.MenuItems.Add(Me.MenuItem17)
        Me.MenuItem15.MenuItems.Add(Me.MenuItem18)
        Me.MenuItem15.Text = "ReadMe"
        Me.MenuItem9.Text = "about"
        Me.MenuItem17.Text = "what's this?"
        Me.MenuItem18.Text = "feedback"
        Me.MenuItem16.Text = "Exit"
        Me.txtLookUp.BackColor = System.Drawing.Color.White
        Me.txtLookUp.Location = New System.Drawing.Point(40, 2)
        Me.txtLookUp.Multiline = True
        Me.txtLookUp.Size = New System.Drawing.Size(104, 18)
        Me.txtLookUp.Text = ""
        Me.lblSelectedIndex.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblSelectedIndex.ForeColor = System.Drawing.Color.Gray
        Me.lblSelectedIndex.Location = New System.Drawing.Point(208, 252)
        Me.lblSelectedIndex.Size = New System.Drawing.Size(32, 14)
        Me.lblSelectedIndex.Text = "i"
        Me.lblSelectedIndex.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.ListBox1.Location = New System.Drawing.Point(2, 28)
        Me.ListBox1.Size = New System.Drawing.Size(236, 54)
        Me.ListBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.ListBox2.Location = New System.Drawing.Point(272, 56)
        Me.ListBox2.Size = New System.Drawing.Size(112, 28)
        Me.ListBox2.Visible = False
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(248, 96)
        Me.TextBox1.Multiline = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(226, 154)
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Visible = False
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 216)
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.txtSelectedItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtSelectedItem.ForeColor = System.Drawing.Color.Blue
        Me.txtSelectedItem.Location = New System.Drawing.Point(18, 88)
        Me.txtSelectedItem.Size = New System.Drawing.Size(230, 14)
        Me.txtSelectedItem.Visible = False
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(136, 128)
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(72, 120)
        Me.PictureBox3.Size = New System.Drawing.Size(64, 32)
        Me.PanelReadMe.BackColor = System.Drawing.Color.White
        Me.PanelReadMe.Controls.Add(Me.lblReadMe)
        Me.PanelReadMe.Controls.Add(Me.lblSolsaRen)
        Me.PanelReadMe.Controls.Add(Me.Label5)
        Me.PanelReadMe.Controls.Add(Me.Label4)
        Me.PanelReadMe.Controls.Add(Me.Label3)
        Me.PanelReadMe.Controls.Add(Me.Label6)
        Me.PanelReadMe.Controls.Add(Me.PictureBox6)
        Me.PanelReadMe.Controls.Add(Me.PictureBoxClose)
        Me.PanelReadMe.Controls.Add(Me.PictureBox5)
        Me.PanelReadMe.Location = New System.Drawing.Point(504, 8)
        Me.PanelReadMe.Size = New System.Drawing.Size(233, 258)
        Me.PanelReadMe.Visible = False
        Me.lblReadMe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblReadMe.Location = New System.Drawing.Point(8, 48)
        Me.lblReadMe.Multiline = True
        Me.lblReadMe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblReadMe.Size = New System.Drawing.Size(220, 152)
        Me.lblReadMe.Text = "lblReadMe"
        Me.lblSolsaRen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblSolsaRen.Location = New System.Drawing.Point(48, 238)
        Me.lblSolsaRen.Size = New System.Drawing.Size(160, 14)
        Me.lblSolsaRen.Text = "(c) 2006-2011 SolsaRen "
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 222)
        Me.Label5.Size = New System.Drawing.Size(216, 14)
        Me.Label5.Text = "www.faq-tools.example"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(40, 208)
        Me.Label4.Size = New System.Drawing.Size(176, 14)
        Me.Label4.Text = ".TT jalnoRix SoftDesign"
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(48, 24)
        Me.Label3.Size = New System.Drawing.Size(120, 24)
        Me.Label3.Text = "myEnglishFAQ"
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(176, 28)
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.Text = "2011"
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(24, 204)
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxClose.Image = CType(resources.GetObject("PictureBoxClose.Image"), System.Drawing.Image)
        Me.PictureBoxClose.Location = New System.Drawing.Point(213, 4)
        Me.PictureBoxClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Size = New System.Drawing.Size(233, 284)
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageList1.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblStatus.ForeColor = System.Drawing.Color.Gray
        Me.lblStatus.Location = New System.Drawing.Point(16, 252)
        Me.lblStatus.Size = New System.Drawing.Size(174, 14)
        Me.PictureBoxLookup.Image = CType(resources.GetObject("PictureBoxLookup.Image"), System.Drawing.Image)
        Me.PictureBoxLookup.Location = New System.Drawing.Point(8, 4)
        Me.PictureBoxLookup.Size = New System.Drawing.Size(28, 15)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Size = New System.Drawing.Size(223, 139)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 100)
        Me.Panel1.Size = New System.Drawing.Size(223, 139)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(64, 80)
        Me.Label8.Size = New System.Drawing.Size(112, 26)
        Me.Label8.Text = "for Windows Mobile  && Windows"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(80, 64)
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.Text = "2011 edition"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(32, 116)
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.Text = ".TT jalnoRix softDesign"
        Me.ImageList2.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.ImageList2.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.ImageList2.ImageSize = New System.Drawing.Size(28, 15)
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 800
        Me.PictureBoxBar.Image = CType(resources.GetObject("PictureBoxBar.Image"), System.Drawing.Image)
        Me.PictureBoxBar.Size = New System.Drawing.Size(245, 24)
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblTotal.Location = New System.Drawing.Point(272, 8)
        Me.lblTotal.Size = New System.Drawing.Size(72, 16)
        Me.lblTotal.Text = "lblTotal"
        Me.lblTotal.Visible = False
        Me.lblListBoxUpDown.Location = New System.Drawing.Point(360, 8)
        Me.lblListBoxUpDown.Size = New System.Drawing.Size(32, 16)
        Me.lblListBoxUpDown.Text = "up"
        Me.lblListBoxUpDown.Visible = False
        Me.PictureBoxNotFound.Image = CType(resources.GetObject("PictureBoxNotFound.Image"), System.Drawing.Image)
        Me.PictureBoxNotFound.Location = New System.Drawing.Point(146, 1)
        Me.PictureBoxNotFound.Size = New System.Drawing.Size(19, 18)
        Me.PictureBoxNotFound.Visible = False
        Me.PictureBoxFont.Image = CType(resources.GetObject("PictureBoxFont.Image"), System.Drawing.Image)
        Me.PictureBoxFont.Location = New System.Drawing.Point(216, 2)
        Me.PictureBoxFont.Size = New System.Drawing.Size(16, 16)
        Me.lblFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblFontSize.Location = New System.Drawing.Point(272, 32)
        Me.lblFontSize.Size = New System.Drawing.Size(88, 16)
        Me.lblFontSize.Text = "Font12"
        Me.lblFontSize.Visible = False
        Me.pixHand.Image = CType(resources.GetObject("pixHand.Image"), System.Drawing.Image)
        Me.pixHand.Location = New System.Drawing.Point(2, 80)
        Me.pixHand.Size = New System.Drawing.Size(16, 16)
        Me.pixHand.Visible = False
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(2, 248)
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.ClientSize = New System.Drawing.Size(239, 268)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PanelReadMe)
        Me.Controls.Add(Me.lblFontSize)
        Me.Controls.Add(Me.PictureBoxFont)
        Me.Controls.Add(Me.lblListBoxUpDown)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.txtLookUp)
        Me.Controls.Add(Me.txtSelectedItem)
        Me.Controls.Add(Me.lblSelectedIndex)
        Me.Controls.Add(Me.PictureBoxLookup)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBoxNotFound)
        Me.Controls.Add(Me.PictureBoxBar)
        Me.Controls.Add(Me.pixHand)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Text = "myEnglishFAQ [Free]"

    End Sub

End Class
