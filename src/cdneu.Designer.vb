<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cdneu
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cdneu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.freedb = New AxFREEDBControl.AxuFREEDB()
        Me.b_requ = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ts_cdr = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.b_trenn = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.b_exit = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.b_cdclose = New System.Windows.Forms.Button()
        Me.b_cdeject = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.b_freedbhome = New System.Windows.Forms.ToolStripButton()
        Me.b_wbback = New System.Windows.Forms.ToolStripButton()
        Me.b_wbfor = New System.Windows.Forms.ToolStripButton()
        Me.b_refresh = New System.Windows.Forms.ToolStripButton()
        Me.b_wburl = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.b_read = New System.Windows.Forms.ToolStripButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dg2 = New System.Windows.Forms.DataGridView()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.b_cdmneu = New System.Windows.Forms.ToolStripButton()
        Me.b_cdedit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.b_editerl = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvcd = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.b_sampler = New System.Windows.Forms.Button()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvtitel = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.b_ti = New System.Windows.Forms.Button()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.b_cd = New System.Windows.Forms.ToolStripComboBox()
        Me.b_bem = New System.Windows.Forms.ToolStripTextBox()
        Me.b_dcd = New System.Windows.Forms.ToolStripButton()
        Me.l_cdid = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.b_dbwrite = New System.Windows.Forms.ToolStripButton()
        Me.b_l1 = New System.Windows.Forms.ToolStripLabel()
        Me.bgw1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.freedb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip4.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'freedb
        '
        Me.freedb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.freedb.Enabled = True
        Me.freedb.Location = New System.Drawing.Point(282, 3)
        Me.freedb.Name = "freedb"
        Me.freedb.OcxState = CType(resources.GetObject("freedb.OcxState"), System.Windows.Forms.AxHost.State)
        Me.freedb.Size = New System.Drawing.Size(88, 31)
        Me.freedb.TabIndex = 0
        '
        'b_requ
        '
        Me.b_requ.BackColor = System.Drawing.Color.LightGray
        Me.b_requ.Dock = System.Windows.Forms.DockStyle.Top
        Me.b_requ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_requ.ForeColor = System.Drawing.Color.MidnightBlue
        Me.b_requ.Location = New System.Drawing.Point(282, 79)
        Me.b_requ.Name = "b_requ"
        Me.b_requ.Size = New System.Drawing.Size(281, 38)
        Me.b_requ.TabIndex = 1
        Me.b_requ.Text = "Abfrage freedb.org"
        Me.b_requ.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 35)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(841, 309)
        Me.WebBrowser1.TabIndex = 6
        Me.WebBrowser1.Url = New System.Uri("http://www.freedb.org", System.UriKind.Absolute)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(29, 29)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ts_cdr, Me.ToolStripSeparator1, Me.ToolStripLabel3, Me.b_trenn, Me.ToolStripSeparator3, Me.b_exit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(867, 36)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(28, 33)
        Me.ToolStripLabel1.Text = "CDR"
        '
        'ts_cdr
        '
        Me.ts_cdr.Name = "ts_cdr"
        Me.ts_cdr.Size = New System.Drawing.Size(75, 36)
        Me.ts_cdr.ToolTipText = "Laufwerksauswahl"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(148, 33)
        Me.ToolStripLabel3.Text = "Trennzeichen Titel / Interpret"
        '
        'b_trenn
        '
        Me.b_trenn.Name = "b_trenn"
        Me.b_trenn.Size = New System.Drawing.Size(20, 36)
        Me.b_trenn.Text = "/"
        Me.b_trenn.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.b_trenn.ToolTipText = "Trennzeichen, welches bei Samplern Titel und Interpret trennt"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 36)
        '
        'b_exit
        '
        Me.b_exit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.ImageTransparentColor = System.Drawing.Color.White
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(33, 33)
        Me.b_exit.Text = "beenden"
        Me.b_exit.ToolTipText = "CD-erfassen beenden"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip3, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 36)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.31501!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.68499!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(867, 718)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(861, 379)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(853, 353)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "EasyCD"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.freedb, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.b_requ, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.pb, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.b_cdclose, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.b_cdeject, 2, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.31915!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 44.68085!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 208.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(847, 347)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = My.Resources.Resources.freedb_button_80x31
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(753, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(91, 70)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'pb
        '
        Me.pb.Dock = System.Windows.Forms.DockStyle.Top
        Me.pb.ForeColor = System.Drawing.Color.SteelBlue
        Me.pb.Location = New System.Drawing.Point(282, 141)
        Me.pb.MarqueeAnimationSpeed = 50
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(281, 19)
        Me.pb.Step = 1
        Me.pb.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb.TabIndex = 8
        '
        'b_cdclose
        '
        Me.b_cdclose.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.b_cdclose.BackColor = System.Drawing.Color.LightGray
        Me.b_cdclose.Location = New System.Drawing.Point(79, 79)
        Me.b_cdclose.Name = "b_cdclose"
        Me.b_cdclose.Size = New System.Drawing.Size(121, 38)
        Me.b_cdclose.TabIndex = 9
        Me.b_cdclose.Text = "CD schließen"
        Me.b_cdclose.UseVisualStyleBackColor = False
        '
        'b_cdeject
        '
        Me.b_cdeject.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.b_cdeject.BackColor = System.Drawing.Color.LightGray
        Me.b_cdeject.Location = New System.Drawing.Point(646, 79)
        Me.b_cdeject.Name = "b_cdeject"
        Me.b_cdeject.Size = New System.Drawing.Size(121, 38)
        Me.b_cdeject.TabIndex = 10
        Me.b_cdeject.Text = "CD auswerfen"
        Me.b_cdeject.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(853, 353)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "AdvancedCD"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.WebBrowser1, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.384164!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.61584!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(847, 347)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.CanOverflow = False
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.b_freedbhome, Me.b_wbback, Me.b_wbfor, Me.b_refresh, Me.b_wburl, Me.ToolStripSeparator2, Me.ToolStripLabel2, Me.b_read})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(847, 31)
        Me.ToolStrip2.TabIndex = 7
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'b_freedbhome
        '
        Me.b_freedbhome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_freedbhome.Image = CType(resources.GetObject("b_freedbhome.Image"), System.Drawing.Image)
        Me.b_freedbhome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_freedbhome.Name = "b_freedbhome"
        Me.b_freedbhome.Size = New System.Drawing.Size(28, 28)
        Me.b_freedbhome.Text = "freedb.org Startseite"
        '
        'b_wbback
        '
        Me.b_wbback.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_wbback.Image = CType(resources.GetObject("b_wbback.Image"), System.Drawing.Image)
        Me.b_wbback.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_wbback.Name = "b_wbback"
        Me.b_wbback.Size = New System.Drawing.Size(28, 28)
        Me.b_wbback.Text = "Seite zurück"
        '
        'b_wbfor
        '
        Me.b_wbfor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_wbfor.Image = CType(resources.GetObject("b_wbfor.Image"), System.Drawing.Image)
        Me.b_wbfor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_wbfor.Name = "b_wbfor"
        Me.b_wbfor.Size = New System.Drawing.Size(28, 28)
        Me.b_wbfor.Text = "Seite vor"
        '
        'b_refresh
        '
        Me.b_refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_refresh.Image = CType(resources.GetObject("b_refresh.Image"), System.Drawing.Image)
        Me.b_refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_refresh.Name = "b_refresh"
        Me.b_refresh.Size = New System.Drawing.Size(28, 28)
        Me.b_refresh.Text = "Seite aktualisieren"
        '
        'b_wburl
        '
        Me.b_wburl.Name = "b_wburl"
        Me.b_wburl.Size = New System.Drawing.Size(200, 31)
        Me.b_wburl.TextBox.MinimumSize = New System.Drawing.Size(200, 0)
        Me.b_wburl.ToolTipText = "Adresseingabe"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(37, 28)
        Me.ToolStripLabel2.Text = "          "
        '
        'b_read
        '
        Me.b_read.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_read.Image = CType(resources.GetObject("b_read.Image"), System.Drawing.Image)
        Me.b_read.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_read.Name = "b_read"
        Me.b_read.Size = New System.Drawing.Size(28, 28)
        Me.b_read.Text = "Daten übernehmen"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer2)
        Me.TabPage3.Controls.Add(Me.ToolStrip4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(853, 353)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ManualCD"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 34)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dg1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dg2)
        Me.SplitContainer2.Size = New System.Drawing.Size(847, 316)
        Me.SplitContainer2.SplitterDistance = 282
        Me.SplitContainer2.TabIndex = 1
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.dg1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.dg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg1.Location = New System.Drawing.Point(0, 0)
        Me.dg1.Name = "dg1"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dg1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dg1.Size = New System.Drawing.Size(282, 316)
        Me.dg1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Tag"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Eintrag"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dg2
        '
        Me.dg2.AllowUserToAddRows = False
        Me.dg2.AllowUserToDeleteRows = False
        Me.dg2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.dg2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg2.Location = New System.Drawing.Point(0, 0)
        Me.dg2.Name = "dg2"
        Me.dg2.Size = New System.Drawing.Size(561, 316)
        Me.dg2.TabIndex = 0
        '
        'Column3
        '
        Me.Column3.HeaderText = "Nr."
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Titel"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.HeaderText = "Interpret"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "Zeit"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ToolStrip4
        '
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.b_cdmneu, Me.b_cdedit, Me.ToolStripLabel5, Me.b_editerl})
        Me.ToolStrip4.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(847, 31)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'b_cdmneu
        '
        Me.b_cdmneu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_cdmneu.Image = CType(resources.GetObject("b_cdmneu.Image"), System.Drawing.Image)
        Me.b_cdmneu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_cdmneu.Name = "b_cdmneu"
        Me.b_cdmneu.Size = New System.Drawing.Size(28, 28)
        Me.b_cdmneu.Text = "ToolStripButton3"
        Me.b_cdmneu.ToolTipText = "CD-Daten neu anlegen"
        '
        'b_cdedit
        '
        Me.b_cdedit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_cdedit.Image = CType(resources.GetObject("b_cdedit.Image"), System.Drawing.Image)
        Me.b_cdedit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_cdedit.Name = "b_cdedit"
        Me.b_cdedit.Size = New System.Drawing.Size(28, 28)
        Me.b_cdedit.Text = "ToolStripButton2"
        Me.b_cdedit.ToolTipText = "unten angezeigte CD-Daten editieren"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(25, 28)
        Me.ToolStripLabel5.Text = "      "
        '
        'b_editerl
        '
        Me.b_editerl.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_editerl.Image = CType(resources.GetObject("b_editerl.Image"), System.Drawing.Image)
        Me.b_editerl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_editerl.Name = "b_editerl"
        Me.b_editerl.Size = New System.Drawing.Size(28, 28)
        Me.b_editerl.Text = "ToolStripButton1"
        Me.b_editerl.ToolTipText = "geänderte Daten in die Anzeige übernehmen"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 388)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel5)
        Me.SplitContainer1.Size = New System.Drawing.Size(861, 292)
        Me.SplitContainer1.SplitterDistance = 287
        Me.SplitContainer1.TabIndex = 1
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lvcd, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(287, 292)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'lvcd
        '
        Me.lvcd.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvcd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvcd.Location = New System.Drawing.Point(3, 43)
        Me.lvcd.Name = "lvcd"
        Me.lvcd.Size = New System.Drawing.Size(281, 246)
        Me.lvcd.TabIndex = 0
        Me.lvcd.UseCompatibleStateImageBehavior = False
        Me.lvcd.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Tag"
        Me.ColumnHeader5.Width = 118
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Eintrag"
        Me.ColumnHeader6.Width = 137
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.14591!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.85409!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.b_sampler, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(281, 34)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CD-Info"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_sampler
        '
        Me.b_sampler.Dock = System.Windows.Forms.DockStyle.Left
        Me.b_sampler.Location = New System.Drawing.Point(66, 3)
        Me.b_sampler.Name = "b_sampler"
        Me.b_sampler.Size = New System.Drawing.Size(97, 28)
        Me.b_sampler.TabIndex = 1
        Me.b_sampler.Text = "Sampler"
        Me.b_sampler.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.lvtitel, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(570, 292)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'lvtitel
        '
        Me.lvtitel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvtitel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvtitel.Location = New System.Drawing.Point(3, 43)
        Me.lvtitel.Name = "lvtitel"
        Me.lvtitel.Size = New System.Drawing.Size(564, 246)
        Me.lvtitel.TabIndex = 3
        Me.lvtitel.UseCompatibleStateImageBehavior = False
        Me.lvtitel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nr."
        Me.ColumnHeader1.Width = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Titel"
        Me.ColumnHeader2.Width = 202
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Interpret"
        Me.ColumnHeader3.Width = 165
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Zeit"
        Me.ColumnHeader4.Width = 111
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.4!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.6!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 352.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.b_ti, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(564, 34)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 34)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Titel-Info"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_ti
        '
        Me.b_ti.Dock = System.Windows.Forms.DockStyle.Left
        Me.b_ti.Location = New System.Drawing.Point(84, 3)
        Me.b_ti.Name = "b_ti"
        Me.b_ti.Size = New System.Drawing.Size(119, 28)
        Me.b_ti.TabIndex = 3
        Me.b_ti.Text = "Titel <-> Interpret"
        Me.b_ti.UseVisualStyleBackColor = True
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.b_cd, Me.b_bem, Me.b_dcd, Me.l_cdid, Me.ToolStripLabel4, Me.b_dbwrite, Me.b_l1})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 683)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(867, 31)
        Me.ToolStrip3.TabIndex = 2
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'b_cd
        '
        Me.b_cd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.b_cd.Items.AddRange(New Object() {"CD", "CD-Single", "DVD", "LP", "Single", "andere"})
        Me.b_cd.MaxDropDownItems = 4
        Me.b_cd.Name = "b_cd"
        Me.b_cd.Size = New System.Drawing.Size(75, 31)
        Me.b_cd.ToolTipText = "Art des Datenträgers"
        '
        'b_bem
        '
        Me.b_bem.Name = "b_bem"
        Me.b_bem.Size = New System.Drawing.Size(200, 31)
        Me.b_bem.TextBox.MinimumSize = New System.Drawing.Size(200, 0)
        Me.b_bem.ToolTipText = "Bemerkung"
        '
        'b_dcd
        '
        Me.b_dcd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_dcd.Image = CType(resources.GetObject("b_dcd.Image"), System.Drawing.Image)
        Me.b_dcd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_dcd.Name = "b_dcd"
        Me.b_dcd.Size = New System.Drawing.Size(28, 28)
        Me.b_dcd.Text = "ToolStripButton1"
        Me.b_dcd.ToolTipText = "1. CD einer Doppel-CD suchen"
        '
        'l_cdid
        '
        Me.l_cdid.Name = "l_cdid"
        Me.l_cdid.Size = New System.Drawing.Size(95, 28)
        Me.l_cdid.Text = "......................"
        Me.l_cdid.ToolTipText = "CD-Ident der ersten CD"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(43, 28)
        Me.ToolStripLabel4.Text = "            "
        '
        'b_dbwrite
        '
        Me.b_dbwrite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_dbwrite.Image = CType(resources.GetObject("b_dbwrite.Image"), System.Drawing.Image)
        Me.b_dbwrite.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_dbwrite.Name = "b_dbwrite"
        Me.b_dbwrite.Size = New System.Drawing.Size(28, 28)
        Me.b_dbwrite.Text = "in die Datenbank schreiben"
        '
        'b_l1
        '
        Me.b_l1.Name = "b_l1"
        Me.b_l1.Size = New System.Drawing.Size(0, 28)
        '
        'bgw1
        '
        Me.bgw1.WorkerReportsProgress = True
        Me.bgw1.WorkerSupportsCancellation = True
        '
        'cdneu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 754)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "pos_cdneu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.pos_cdneu
        Me.Name = "cdneu"
        Me.ShowInTaskbar = False
        Me.Text = "EasyCDBase"
        CType(Me.freedb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents freedb As AxFREEDBControl.AxuFREEDB
    Friend WithEvents b_requ As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvcd As System.Windows.Forms.ListView
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvtitel As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ts_cdr As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents b_sampler As System.Windows.Forms.Button
    Friend WithEvents b_ti As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents b_exit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents b_freedbhome As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_wbback As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_wbfor As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_wburl As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents b_read As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents b_trenn As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents b_refresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents b_cd As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents b_dbwrite As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_bem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents b_l1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents dg2 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents b_editerl As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_cdmneu As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_cdedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents b_dcd As System.Windows.Forms.ToolStripButton
    Friend WithEvents bgw1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents l_cdid As System.Windows.Forms.ToolStripLabel
    Friend WithEvents b_cdclose As System.Windows.Forms.Button
    Friend WithEvents b_cdeject As System.Windows.Forms.Button

End Class
