<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim ani As New AnimatorNS.Animation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Animator1 = New AnimatorNS.Animator(Me.components)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnDlgOkay = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiveYourReviewAboutCDDVDViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AndHaveYourOwnSurpriseCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Drive1 = New CD.DVD_Viewer.drive()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Animator1.SetDecoration(Me.Label1, AnimatorNS.DecorationType.None)
        Me.Label1.Location = New System.Drawing.Point(8, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select Drive:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Animator1.SetDecoration(Me.Panel1, AnimatorNS.DecorationType.None)
        Me.Panel1.ForeColor = System.Drawing.Color.DimGray
        Me.Panel1.Location = New System.Drawing.Point(12, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(688, 45)
        Me.Panel1.TabIndex = 3
        '
        'Button8
        '
        Me.Animator1.SetDecoration(Me.Button8, AnimatorNS.DecorationType.None)
        Me.Button8.Location = New System.Drawing.Point(494, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 37)
        Me.Button8.TabIndex = 8
        Me.Button8.Tag = "Click to see detail of this app"
        Me.Button8.Text = "Check for updates"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Animator1.SetDecoration(Me.Button2, AnimatorNS.DecorationType.None)
        Me.Button2.Location = New System.Drawing.Point(88, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 37)
        Me.Button2.TabIndex = 7
        Me.Button2.Tag = "Click to see recent usage"
        Me.Button2.Text = "More"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Animator1.SetDecoration(Me.Button7, AnimatorNS.DecorationType.None)
        Me.Button7.Location = New System.Drawing.Point(575, 5)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 37)
        Me.Button7.TabIndex = 6
        Me.Button7.Tag = "Click to see detail of this app"
        Me.Button7.Text = "About"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Animator1.SetDecoration(Me.Button6, AnimatorNS.DecorationType.None)
        Me.Button6.Location = New System.Drawing.Point(413, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 37)
        Me.Button6.TabIndex = 5
        Me.Button6.Tag = "Click to open selected file or folder"
        Me.Button6.Text = "Open File/Folder"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Animator1.SetDecoration(Me.Button5, AnimatorNS.DecorationType.None)
        Me.Button5.Location = New System.Drawing.Point(332, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 37)
        Me.Button5.TabIndex = 4
        Me.Button5.Tag = "Click to see properties of selected drive, folder or file"
        Me.Button5.Text = "Properties"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Animator1.SetDecoration(Me.Button4, AnimatorNS.DecorationType.None)
        Me.Button4.Location = New System.Drawing.Point(251, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 37)
        Me.Button4.TabIndex = 3
        Me.Button4.Tag = "Click to reload the drive or folder"
        Me.Button4.Text = "Refresh"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Animator1.SetDecoration(Me.Button3, AnimatorNS.DecorationType.None)
        Me.Button3.Location = New System.Drawing.Point(170, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 37)
        Me.Button3.TabIndex = 2
        Me.Button3.Tag = "Click to go back opf selected folder"
        Me.Button3.Text = "Back"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Animator1.SetDecoration(Me.Button1, AnimatorNS.DecorationType.None)
        Me.Button1.Location = New System.Drawing.Point(7, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Tag = "Click to jump to first screen of selected drive"
        Me.Button1.Text = "Home"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader10})
        Me.Animator1.SetDecoration(Me.ListView1, AnimatorNS.DecorationType.None)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.LargeImageList = Me.ImageList2
        Me.ListView1.Location = New System.Drawing.Point(72, 35)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(595, 240)
        Me.ListView1.SmallImageList = Me.ImageList2
        Me.ListView1.TabIndex = 4
        Me.ListView1.Tag = "You can see all drive listed here"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 118
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Free space"
        Me.ColumnHeader3.Width = 89
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Used space"
        Me.ColumnHeader4.Width = 103
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Total space"
        Me.ColumnHeader5.Width = 82
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Type"
        Me.ColumnHeader6.Width = 75
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Status"
        Me.ColumnHeader10.Width = 109
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "_blank.png")
        Me.ImageList2.Images.SetKeyName(1, "_page.png")
        Me.ImageList2.Images.SetKeyName(2, "aac.png")
        Me.ImageList2.Images.SetKeyName(3, "ai.png")
        Me.ImageList2.Images.SetKeyName(4, "aiff.png")
        Me.ImageList2.Images.SetKeyName(5, "avi.png")
        Me.ImageList2.Images.SetKeyName(6, "bmp.png")
        Me.ImageList2.Images.SetKeyName(7, "c.png")
        Me.ImageList2.Images.SetKeyName(8, "cpp.png")
        Me.ImageList2.Images.SetKeyName(9, "css.png")
        Me.ImageList2.Images.SetKeyName(10, "dat.png")
        Me.ImageList2.Images.SetKeyName(11, "dmg.png")
        Me.ImageList2.Images.SetKeyName(12, "doc.png")
        Me.ImageList2.Images.SetKeyName(13, "dotx.png")
        Me.ImageList2.Images.SetKeyName(14, "dwg.png")
        Me.ImageList2.Images.SetKeyName(15, "dxf.png")
        Me.ImageList2.Images.SetKeyName(16, "eps.png")
        Me.ImageList2.Images.SetKeyName(17, "exe.png")
        Me.ImageList2.Images.SetKeyName(18, "flv.png")
        Me.ImageList2.Images.SetKeyName(19, "gif.png")
        Me.ImageList2.Images.SetKeyName(20, "h.png")
        Me.ImageList2.Images.SetKeyName(21, "hpp.png")
        Me.ImageList2.Images.SetKeyName(22, "html.png")
        Me.ImageList2.Images.SetKeyName(23, "ics.png")
        Me.ImageList2.Images.SetKeyName(24, "iso.png")
        Me.ImageList2.Images.SetKeyName(25, "java.png")
        Me.ImageList2.Images.SetKeyName(26, "jpg.png")
        Me.ImageList2.Images.SetKeyName(27, "js.png")
        Me.ImageList2.Images.SetKeyName(28, "key.png")
        Me.ImageList2.Images.SetKeyName(29, "less.png")
        Me.ImageList2.Images.SetKeyName(30, "mid.png")
        Me.ImageList2.Images.SetKeyName(31, "mp3.png")
        Me.ImageList2.Images.SetKeyName(32, "mp4.png")
        Me.ImageList2.Images.SetKeyName(33, "mpg.png")
        Me.ImageList2.Images.SetKeyName(34, "odf.png")
        Me.ImageList2.Images.SetKeyName(35, "ods.png")
        Me.ImageList2.Images.SetKeyName(36, "odt.png")
        Me.ImageList2.Images.SetKeyName(37, "otp.png")
        Me.ImageList2.Images.SetKeyName(38, "ots.png")
        Me.ImageList2.Images.SetKeyName(39, "ott.png")
        Me.ImageList2.Images.SetKeyName(40, "pdf.png")
        Me.ImageList2.Images.SetKeyName(41, "php.png")
        Me.ImageList2.Images.SetKeyName(42, "png.png")
        Me.ImageList2.Images.SetKeyName(43, "ppt.png")
        Me.ImageList2.Images.SetKeyName(44, "psd.png")
        Me.ImageList2.Images.SetKeyName(45, "py.png")
        Me.ImageList2.Images.SetKeyName(46, "qt.png")
        Me.ImageList2.Images.SetKeyName(47, "rar.png")
        Me.ImageList2.Images.SetKeyName(48, "rb.png")
        Me.ImageList2.Images.SetKeyName(49, "rtf.png")
        Me.ImageList2.Images.SetKeyName(50, "sass.png")
        Me.ImageList2.Images.SetKeyName(51, "scss.png")
        Me.ImageList2.Images.SetKeyName(52, "sql.png")
        Me.ImageList2.Images.SetKeyName(53, "tga.png")
        Me.ImageList2.Images.SetKeyName(54, "tgz.png")
        Me.ImageList2.Images.SetKeyName(55, "tiff.png")
        Me.ImageList2.Images.SetKeyName(56, "txt.png")
        Me.ImageList2.Images.SetKeyName(57, "wav.png")
        Me.ImageList2.Images.SetKeyName(58, "xls.png")
        Me.ImageList2.Images.SetKeyName(59, "xlsx.png")
        Me.ImageList2.Images.SetKeyName(60, "xml.png")
        Me.ImageList2.Images.SetKeyName(61, "yml.png")
        Me.ImageList2.Images.SetKeyName(62, "zip.png")
        Me.ImageList2.Images.SetKeyName(63, "folder.jpg")
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Animator1
        '
        Me.Animator1.AnimationType = AnimatorNS.AnimationType.VertSlide
        Me.Animator1.Cursor = Nothing
        ani.AnimateOnlyDifferences = True
        ani.BlindCoeff = CType(resources.GetObject("Animation1.BlindCoeff"), System.Drawing.PointF)
        ani.LeafCoeff = 0!
        ani.MaxTime = 1.0!
        ani.MinTime = 0!
        ani.MosaicCoeff = CType(resources.GetObject("Animation1.MosaicCoeff"), System.Drawing.PointF)
        ani.MosaicShift = CType(resources.GetObject("Animation1.MosaicShift"), System.Drawing.PointF)
        ani.MosaicSize = 0
        ani.Padding = New System.Windows.Forms.Padding(0)
        ani.RotateCoeff = 0!
        ani.RotateLimit = 0!
        ani.ScaleCoeff = CType(resources.GetObject("Animation1.ScaleCoeff"), System.Drawing.PointF)
        ani.SlideCoeff = CType(resources.GetObject("Animation1.SlideCoeff"), System.Drawing.PointF)
        ani.TimeCoeff = 0!
        ani.TransparencyCoeff = 0!
        Me.Animator1.DefaultAnimation = ani
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.Lavender
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.Animator1.SetDecoration(Me.ListView2, AnimatorNS.DecorationType.None)
        Me.ListView2.Location = New System.Drawing.Point(11, 94)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(689, 389)
        Me.ListView2.SmallImageList = Me.ImageList2
        Me.ListView2.TabIndex = 6
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 347
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Type"
        Me.ColumnHeader7.Width = 73
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Size"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Modified Date"
        Me.ColumnHeader9.Width = 177
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnDlgOkay)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Animator1.SetDecoration(Me.Panel2, AnimatorNS.DecorationType.None)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 587)
        Me.Panel2.TabIndex = 7
        Me.Panel2.Visible = False
        '
        'BtnDlgOkay
        '
        Me.Animator1.SetDecoration(Me.BtnDlgOkay, AnimatorNS.DecorationType.BottomMirror)
        Me.BtnDlgOkay.ForeColor = System.Drawing.Color.Black
        Me.BtnDlgOkay.Location = New System.Drawing.Point(178, 318)
        Me.BtnDlgOkay.Name = "BtnDlgOkay"
        Me.BtnDlgOkay.Size = New System.Drawing.Size(394, 28)
        Me.BtnDlgOkay.TabIndex = 15
        Me.BtnDlgOkay.Text = "Okay"
        Me.BtnDlgOkay.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Animator1.SetDecoration(Me.Panel3, AnimatorNS.DecorationType.Custom)
        Me.Panel3.Location = New System.Drawing.Point(179, 146)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(392, 173)
        Me.Panel3.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Animator1.SetDecoration(Me.Label2, AnimatorNS.DecorationType.None)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(393, 18)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkGray
        Me.Animator1.SetDecoration(Me.Label3, AnimatorNS.DecorationType.None)
        Me.Label3.Font = New System.Drawing.Font("Open Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 155)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.Animator1.SetDecoration(Me.PictureBox1, AnimatorNS.DecorationType.None)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(712, 587)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.Animator1.SetDecoration(Me.ContextMenuStrip1, AnimatorNS.DecorationType.None)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.GiveYourReviewAboutCDDVDViewerToolStripMenuItem, Me.AndHaveYourOwnSurpriseCopyToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowItemToolTips = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(327, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(326, 22)
        Me.ToolStripMenuItem1.Text = "Need more amazing surprises"
        '
        'GiveYourReviewAboutCDDVDViewerToolStripMenuItem
        '
        Me.GiveYourReviewAboutCDDVDViewerToolStripMenuItem.Name = "GiveYourReviewAboutCDDVDViewerToolStripMenuItem"
        Me.GiveYourReviewAboutCDDVDViewerToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.GiveYourReviewAboutCDDVDViewerToolStripMenuItem.Text = "Give your review about CD.DVD Viewer on C|net"
        '
        'AndHaveYourOwnSurpriseCopyToolStripMenuItem
        '
        Me.AndHaveYourOwnSurpriseCopyToolStripMenuItem.Name = "AndHaveYourOwnSurpriseCopyToolStripMenuItem"
        Me.AndHaveYourOwnSurpriseCopyToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.AndHaveYourOwnSurpriseCopyToolStripMenuItem.Text = "And have your own surprise copy"
        '
        'StatusStrip1
        '
        Me.Animator1.SetDecoration(Me.StatusStrip1, AnimatorNS.DecorationType.None)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 565)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(712, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(687, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "Welcome to CD.DVD Viewer's new version"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.Animator1.SetDecoration(Me.WebBrowser1, AnimatorNS.DecorationType.None)
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 489)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(712, 76)
        Me.WebBrowser1.TabIndex = 10
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'Drive1
        '
        Me.Drive1.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Drive1.BackColor = System.Drawing.Color.DimGray
        Me.Drive1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Animator1.SetDecoration(Me.Drive1, AnimatorNS.DecorationType.None)
        Me.Drive1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Drive1.Image = Nothing
        Me.Drive1.Location = New System.Drawing.Point(59, 5)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(608, 36)
        Me.Drive1.TabIndex = 1
        Me.Drive1.Tag = "Click to see the list of drives"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.NotifyFilter = CType((((System.IO.NotifyFilters.FileName _
                    Or System.IO.NotifyFilters.DirectoryName) _
                    Or System.IO.NotifyFilters.Size) _
                    Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(712, 587)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Drive1)
        Me.Controls.Add(Me.Panel2)
        Me.Animator1.SetDecoration(Me, AnimatorNS.DecorationType.None)
        Me.ForeColor = System.Drawing.Color.Gainsboro
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CD.DVD Viewer Free"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Drive1 As CD.DVD_Viewer.drive
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Animator1 As AnimatorNS.Animator
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnDlgOkay As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GiveYourReviewAboutCDDVDViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AndHaveYourOwnSurpriseCopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button

End Class
