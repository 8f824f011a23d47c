<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DOCPRNCHK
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
        Dim PanelElement1 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement1 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim TextElement1 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DOCPRNCHK))
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.itemTiles = New C1.Win.C1Tile.C1TileControl()
        Me.Group2 = New C1.Win.C1Tile.Group()
        Me.Tile5 = New C1.Win.C1Tile.Tile()
        Me.Tile6 = New C1.Win.C1Tile.Tile()
        Me.Tile8 = New C1.Win.C1Tile.Tile()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.PreviewControl1 = New FastReport.Preview.PreviewControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.INVNOn = New C1.Win.C1List.C1Combo()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.DesignerControl1 = New FastReport.Design.StandardDesigner.DesignerControl()
        Me.Report1 = New FastReport.Report()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.INVNOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        CType(Me.DesignerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Report1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.AutoHiding = True
        Me.C1DockingTab1.CanAutoHide = True
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage3)
        Me.C1DockingTab1.HotTrack = True
        Me.C1DockingTab1.ImageList = Me.ImageList1
        Me.C1DockingTab1.Location = New System.Drawing.Point(6, 52)
        Me.C1DockingTab1.MultiLine = True
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.SelectedTabBold = True
        Me.C1DockingTab1.ShowToolTips = True
        Me.C1DockingTab1.Size = New System.Drawing.Size(990, 666)
        Me.C1DockingTab1.TabAreaSpacing = 3
        Me.C1DockingTab1.TabIndex = 0
        Me.C1DockingTab1.TabLook = CType(3, C1.Win.C1Command.ButtonLookFlags)
        Me.C1DockingTab1.TabsSpacing = 50
        Me.C1DockingTab1.TabStyle = CType(3, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTab1.UIStrings.Content = New String() {"DockingTabPinTooltip:TRUE"}
        Me.C1DockingTab1.VisualStyle = CType(12, C1.Win.C1Command.VisualStyle)
        Me.C1DockingTab1.VisualStyleBase = CType(12, C1.Win.C1Command.VisualStyle)
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.itemTiles)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(988, 640)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Document List"
        '
        'itemTiles
        '
        Me.itemTiles.AllowChecking = True
        Me.itemTiles.AllowRearranging = True
        Me.itemTiles.BackImageLayout = CType(0, C1.Win.C1Tile.BackImageLayout)
        PanelElement1.AlignmentOfContents = System.Drawing.ContentAlignment.TopCenter
        PanelElement1.Children.Add(ImageElement1)
        PanelElement1.Children.Add(TextElement1)
        PanelElement1.Margin = New System.Windows.Forms.Padding(10, 6, 10, 6)
        Me.itemTiles.DefaultTemplate.Elements.Add(PanelElement1)
        Me.itemTiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.itemTiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemTiles.Groups.Add(Me.Group2)
        Me.itemTiles.GroupTextBold = CType(1, C1.Win.C1Tile.ThreeStateBoolean)
        Me.itemTiles.Location = New System.Drawing.Point(0, 0)
        Me.itemTiles.Name = "itemTiles"
        Me.itemTiles.PassthroughNavigation = True
        Me.itemTiles.Size = New System.Drawing.Size(988, 640)
        Me.itemTiles.TabIndex = 1
        Me.itemTiles.Text = "Document List"
        Me.itemTiles.TextBold = CType(1, C1.Win.C1Tile.ThreeStateBoolean)
        '
        'Group2
        '
        Me.Group2.Name = "Group2"
        Me.Group2.Text = "Group 1"
        Me.Group2.Tiles.Add(Me.Tile5)
        Me.Group2.Tiles.Add(Me.Tile6)
        Me.Group2.Tiles.Add(Me.Tile8)
        '
        'Tile5
        '
        Me.Tile5.BackColor = System.Drawing.Color.LightCoral
        Me.Tile5.Checked = True
        Me.Tile5.LeftCell = 2
        Me.Tile5.Name = "Tile5"
        Me.Tile5.Text = "Tile 1"
        Me.Tile5.Text1 = "RSFSFFSFSFS"
        '
        'Tile6
        '
        Me.Tile6.BackColor = System.Drawing.Color.Teal
        Me.Tile6.Name = "Tile6"
        Me.Tile6.Text = "Tile 2"
        '
        'Tile8
        '
        Me.Tile8.BackColor = System.Drawing.Color.SteelBlue
        Me.Tile8.Name = "Tile8"
        Me.Tile8.Text = "Tile 3"
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.PreviewControl1)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(988, 640)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "VIEW"
        '
        'PreviewControl1
        '
        Me.PreviewControl1.AutoSize = True
        Me.PreviewControl1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PreviewControl1.Buttons = CType(1725, FastReport.PreviewButtons)
        Me.PreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewControl1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.PreviewControl1.Name = "PreviewControl1"
        Me.PreviewControl1.PageOffset = New System.Drawing.Point(10, 10)
        Me.PreviewControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreviewControl1.SaveInitialDirectory = Nothing
        Me.PreviewControl1.Size = New System.Drawing.Size(988, 640)
        Me.PreviewControl1.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "3d bar chart.png")
        Me.ImageList1.Images.SetKeyName(1, "About.png")
        Me.ImageList1.Images.SetKeyName(2, "Accept user.png")
        Me.ImageList1.Images.SetKeyName(3, "Add frame.png")
        Me.ImageList1.Images.SetKeyName(4, "Add patient SH.png")
        Me.ImageList1.Images.SetKeyName(5, "Add patient.png")
        Me.ImageList1.Images.SetKeyName(6, "Add record.png")
        Me.ImageList1.Images.SetKeyName(7, "Add users.png")
        Me.ImageList1.Images.SetKeyName(8, "Add v2.png")
        Me.ImageList1.Images.SetKeyName(9, "African man.png")
        Me.ImageList1.Images.SetKeyName(10, "African woman.png")
        Me.ImageList1.Images.SetKeyName(11, "Align bottoms.png")
        Me.ImageList1.Images.SetKeyName(12, "Align horizontal centers.png")
        Me.ImageList1.Images.SetKeyName(13, "Align left.png")
        Me.ImageList1.Images.SetKeyName(14, "Align right.png")
        Me.ImageList1.Images.SetKeyName(15, "Align tops.png")
        Me.ImageList1.Images.SetKeyName(16, "Align vertical centers.png")
        Me.ImageList1.Images.SetKeyName(17, "Apple.png")
        Me.ImageList1.Images.SetKeyName(18, "Apply SH.png")
        Me.ImageList1.Images.SetKeyName(19, "Apply.png")
        Me.ImageList1.Images.SetKeyName(20, "Arab.png")
        Me.ImageList1.Images.SetKeyName(21, "Asian man.png")
        Me.ImageList1.Images.SetKeyName(22, "Asian woman.png")
        Me.ImageList1.Images.SetKeyName(23, "Attach.png")
        Me.ImageList1.Images.SetKeyName(24, "Auction.png")
        Me.ImageList1.Images.SetKeyName(25, "Back side.png")
        Me.ImageList1.Images.SetKeyName(26, "Binary data SH.png")
        Me.ImageList1.Images.SetKeyName(27, "Binary data.png")
        Me.ImageList1.Images.SetKeyName(28, "Blond.png")
        Me.ImageList1.Images.SetKeyName(29, "Blonde.png")
        Me.ImageList1.Images.SetKeyName(30, "Blue cube.png")
        Me.ImageList1.Images.SetKeyName(31, "Blue magnifier.png")
        Me.ImageList1.Images.SetKeyName(32, "Boss.png")
        Me.ImageList1.Images.SetKeyName(33, "Bottom side.png")
        Me.ImageList1.Images.SetKeyName(34, "Boy.png")
        Me.ImageList1.Images.SetKeyName(35, "Brush v2.png")
        Me.ImageList1.Images.SetKeyName(36, "Brush.png")
        Me.ImageList1.Images.SetKeyName(37, "Burn table.png")
        Me.ImageList1.Images.SetKeyName(38, "Camcorder.png")
        Me.ImageList1.Images.SetKeyName(39, "Cancel.png")
        Me.ImageList1.Images.SetKeyName(40, "Car guard.png")
        Me.ImageList1.Images.SetKeyName(41, "Chart.png")
        Me.ImageList1.Images.SetKeyName(42, "Children.png")
        Me.ImageList1.Images.SetKeyName(43, "Clear.png")
        Me.ImageList1.Images.SetKeyName(44, "Clerk.png")
        Me.ImageList1.Images.SetKeyName(45, "Color balance.png")
        Me.ImageList1.Images.SetKeyName(46, "Color palette.png")
        Me.ImageList1.Images.SetKeyName(47, "Compasses.png")
        Me.ImageList1.Images.SetKeyName(48, "Cone.png")
        Me.ImageList1.Images.SetKeyName(49, "Conference.png")
        Me.ImageList1.Images.SetKeyName(50, "Copy.png")
        Me.ImageList1.Images.SetKeyName(51, "Cowboy SH.png")
        Me.ImageList1.Images.SetKeyName(52, "Cowboy.png")
        Me.ImageList1.Images.SetKeyName(53, "Credit card.png")
        Me.ImageList1.Images.SetKeyName(54, "Cube.png")
        Me.ImageList1.Images.SetKeyName(55, "Customers.png")
        Me.ImageList1.Images.SetKeyName(56, "Cut (axe).png")
        Me.ImageList1.Images.SetKeyName(57, "Cut (knife).png")
        Me.ImageList1.Images.SetKeyName(58, "Cut.png")
        Me.ImageList1.Images.SetKeyName(59, "Cylinder.png")
        Me.ImageList1.Images.SetKeyName(60, "Database.png")
        Me.ImageList1.Images.SetKeyName(61, "Delete frame.png")
        Me.ImageList1.Images.SetKeyName(62, "Delete v2.png")
        Me.ImageList1.Images.SetKeyName(63, "Detective.png")
        Me.ImageList1.Images.SetKeyName(64, "Doctor.png")
        Me.ImageList1.Images.SetKeyName(65, "Dollar.png")
        Me.ImageList1.Images.SetKeyName(66, "Dropper.png")
        Me.ImageList1.Images.SetKeyName(67, "Edit (pencil).png")
        Me.ImageList1.Images.SetKeyName(68, "Egg.png")
        Me.ImageList1.Images.SetKeyName(69, "Ellipsoid.png")
        Me.ImageList1.Images.SetKeyName(70, "Empty document.png")
        Me.ImageList1.Images.SetKeyName(71, "Empty dustbin.png")
        Me.ImageList1.Images.SetKeyName(72, "Erase.png")
        Me.ImageList1.Images.SetKeyName(73, "Eraser v2.png")
        Me.ImageList1.Images.SetKeyName(74, "Eraser v3.png")
        Me.ImageList1.Images.SetKeyName(75, "Eraser.png")
        Me.ImageList1.Images.SetKeyName(76, "Exit.png")
        Me.ImageList1.Images.SetKeyName(77, "Export image.png")
        Me.ImageList1.Images.SetKeyName(78, "Eye.png")
        Me.ImageList1.Images.SetKeyName(79, "Family.png")
        Me.ImageList1.Images.SetKeyName(80, "Favorites (heart).png")
        Me.ImageList1.Images.SetKeyName(81, "Favorites (star).png")
        Me.ImageList1.Images.SetKeyName(82, "Fax.png")
        Me.ImageList1.Images.SetKeyName(83, "Film.png")
        Me.ImageList1.Images.SetKeyName(84, "Filter.png")
        Me.ImageList1.Images.SetKeyName(85, "Find.png")
        Me.ImageList1.Images.SetKeyName(86, "Finding.png")
        Me.ImageList1.Images.SetKeyName(87, "Flood fill.png")
        Me.ImageList1.Images.SetKeyName(88, "Flow block.png")
        Me.ImageList1.Images.SetKeyName(89, "Frame.png")
        Me.ImageList1.Images.SetKeyName(90, "Frames.png")
        Me.ImageList1.Images.SetKeyName(91, "Front side.png")
        Me.ImageList1.Images.SetKeyName(92, "Full dustbin.png")
        Me.ImageList1.Images.SetKeyName(93, "Girl.png")
        Me.ImageList1.Images.SetKeyName(94, "Graphic file.png")
        Me.ImageList1.Images.SetKeyName(95, "Graphic tools.png")
        Me.ImageList1.Images.SetKeyName(96, "Green pencil.png")
        Me.ImageList1.Images.SetKeyName(97, "Green set square.png")
        Me.ImageList1.Images.SetKeyName(98, "Grid v2.png")
        Me.ImageList1.Images.SetKeyName(99, "Grid.png")
        Me.ImageList1.Images.SetKeyName(100, "Guy.png")
        Me.ImageList1.Images.SetKeyName(101, "Hand.png")
        Me.ImageList1.Images.SetKeyName(102, "Help.png")
        Me.ImageList1.Images.SetKeyName(103, "Hourglass.png")
        Me.ImageList1.Images.SetKeyName(104, "Image document.png")
        Me.ImageList1.Images.SetKeyName(105, "Import image.png")
        Me.ImageList1.Images.SetKeyName(106, "Import text.png")
        Me.ImageList1.Images.SetKeyName(107, "Income.png")
        Me.ImageList1.Images.SetKeyName(108, "Info.png")
        Me.ImageList1.Images.SetKeyName(109, "Install.png")
        Me.ImageList1.Images.SetKeyName(110, "Insurance.png")
        Me.ImageList1.Images.SetKeyName(111, "International.png")
        Me.ImageList1.Images.SetKeyName(112, "Internet (Earth).png")
        Me.ImageList1.Images.SetKeyName(113, "Lady.png")
        Me.ImageList1.Images.SetKeyName(114, "Landscape.png")
        Me.ImageList1.Images.SetKeyName(115, "Large group.png")
        Me.ImageList1.Images.SetKeyName(116, "Left side.png")
        Me.ImageList1.Images.SetKeyName(117, "Lock.png")
        Me.ImageList1.Images.SetKeyName(118, "Man.png")
        Me.ImageList1.Images.SetKeyName(119, "Manager.png")
        Me.ImageList1.Images.SetKeyName(120, "Mechanic.png")
        Me.ImageList1.Images.SetKeyName(121, "Meeting.png")
        Me.ImageList1.Images.SetKeyName(122, "Men.png")
        Me.ImageList1.Images.SetKeyName(123, "Mouse.png")
        Me.ImageList1.Images.SetKeyName(124, "Multimedia file.png")
        Me.ImageList1.Images.SetKeyName(125, "New database.png")
        Me.ImageList1.Images.SetKeyName(126, "No sound.png")
        Me.ImageList1.Images.SetKeyName(127, "Objects.png")
        Me.ImageList1.Images.SetKeyName(128, "Open file.png")
        Me.ImageList1.Images.SetKeyName(129, "Options.png")
        Me.ImageList1.Images.SetKeyName(130, "Painter.png")
        Me.ImageList1.Images.SetKeyName(131, "Pair.png")
        Me.ImageList1.Images.SetKeyName(132, "Parachute.png")
        Me.ImageList1.Images.SetKeyName(133, "Paste.png")
        Me.ImageList1.Images.SetKeyName(134, "Pen.png")
        Me.ImageList1.Images.SetKeyName(135, "Pencil v2.png")
        Me.ImageList1.Images.SetKeyName(136, "People SH.png")
        Me.ImageList1.Images.SetKeyName(137, "People.png")
        Me.ImageList1.Images.SetKeyName(138, "Phone.png")
        Me.ImageList1.Images.SetKeyName(139, "Photo (camera).png")
        Me.ImageList1.Images.SetKeyName(140, "Physician.png")
        Me.ImageList1.Images.SetKeyName(141, "Policeman.png")
        Me.ImageList1.Images.SetKeyName(142, "Polyhedron.png")
        Me.ImageList1.Images.SetKeyName(143, "Portrait.png")
        Me.ImageList1.Images.SetKeyName(144, "Preview.png")
        Me.ImageList1.Images.SetKeyName(145, "Print (printer).png")
        Me.ImageList1.Images.SetKeyName(146, "Print preview.png")
        Me.ImageList1.Images.SetKeyName(147, "Printer v2.png")
        Me.ImageList1.Images.SetKeyName(148, "Properties.png")
        Me.ImageList1.Images.SetKeyName(149, "Pupil.png")
        Me.ImageList1.Images.SetKeyName(150, "Question.png")
        Me.ImageList1.Images.SetKeyName(151, "Redo.png")
        Me.ImageList1.Images.SetKeyName(152, "Refresh.png")
        Me.ImageList1.Images.SetKeyName(153, "Remove frame.png")
        Me.ImageList1.Images.SetKeyName(154, "Remove tooth SH.png")
        Me.ImageList1.Images.SetKeyName(155, "Remove tooth.png")
        Me.ImageList1.Images.SetKeyName(156, "Remove users.png")
        Me.ImageList1.Images.SetKeyName(157, "Report.png")
        Me.ImageList1.Images.SetKeyName(158, "Right side.png")
        Me.ImageList1.Images.SetKeyName(159, "Road.png")
        Me.ImageList1.Images.SetKeyName(160, "Ruler hor.png")
        Me.ImageList1.Images.SetKeyName(161, "Ruler v2.png")
        Me.ImageList1.Images.SetKeyName(162, "Ruler v3.png")
        Me.ImageList1.Images.SetKeyName(163, "Ruler vert.png")
        Me.ImageList1.Images.SetKeyName(164, "Ruler.png")
        Me.ImageList1.Images.SetKeyName(165, "Rulers v2.png")
        Me.ImageList1.Images.SetKeyName(166, "Rulers v3.png")
        Me.ImageList1.Images.SetKeyName(167, "Rulers.png")
        Me.ImageList1.Images.SetKeyName(168, "Save file.png")
        Me.ImageList1.Images.SetKeyName(169, "Save picture.png")
        Me.ImageList1.Images.SetKeyName(170, "Scanner.png")
        Me.ImageList1.Images.SetKeyName(171, "Screen settings.png")
        Me.ImageList1.Images.SetKeyName(172, "Search (binoculars).png")
        Me.ImageList1.Images.SetKeyName(173, "Search icons.png")
        Me.ImageList1.Images.SetKeyName(174, "Send MMS.png")
        Me.ImageList1.Images.SetKeyName(175, "Set square v2.png")
        Me.ImageList1.Images.SetKeyName(176, "Set square.png")
        Me.ImageList1.Images.SetKeyName(177, "Settings.png")
        Me.ImageList1.Images.SetKeyName(178, "Smooth (drop).png")
        Me.ImageList1.Images.SetKeyName(179, "Spectacles.png")
        Me.ImageList1.Images.SetKeyName(180, "Sphere.png")
        Me.ImageList1.Images.SetKeyName(181, "Sportsman.png")
        Me.ImageList1.Images.SetKeyName(182, "Sportswoman.png")
        Me.ImageList1.Images.SetKeyName(183, "Spray.png")
        Me.ImageList1.Images.SetKeyName(184, "Student.png")
        Me.ImageList1.Images.SetKeyName(185, "Sum.png")
        Me.ImageList1.Images.SetKeyName(186, "Superman SH.png")
        Me.ImageList1.Images.SetKeyName(187, "Superman.png")
        Me.ImageList1.Images.SetKeyName(188, "Supervisor.png")
        Me.ImageList1.Images.SetKeyName(189, "Surgeon SH.png")
        Me.ImageList1.Images.SetKeyName(190, "Surgeon.png")
        Me.ImageList1.Images.SetKeyName(191, "Teacher.png")
        Me.ImageList1.Images.SetKeyName(192, "Text and image.png")
        Me.ImageList1.Images.SetKeyName(193, "Text color.png")
        Me.ImageList1.Images.SetKeyName(194, "Text.png")
        Me.ImageList1.Images.SetKeyName(195, "Tools.png")
        Me.ImageList1.Images.SetKeyName(196, "Top side.png")
        Me.ImageList1.Images.SetKeyName(197, "Torus.png")
        Me.ImageList1.Images.SetKeyName(198, "Tourist industry.png")
        Me.ImageList1.Images.SetKeyName(199, "Tourist.png")
        Me.ImageList1.Images.SetKeyName(200, "Transparency (diamond).png")
        Me.ImageList1.Images.SetKeyName(201, "Transport.png")
        Me.ImageList1.Images.SetKeyName(202, "Tree.png")
        Me.ImageList1.Images.SetKeyName(203, "Tutor.png")
        Me.ImageList1.Images.SetKeyName(204, "Undo.png")
        Me.ImageList1.Images.SetKeyName(205, "Uninstall.png")
        Me.ImageList1.Images.SetKeyName(206, "Units.png")
        Me.ImageList1.Images.SetKeyName(207, "Unlock.png")
        Me.ImageList1.Images.SetKeyName(208, "Upload to phone.png")
        Me.ImageList1.Images.SetKeyName(209, "User group.png")
        Me.ImageList1.Images.SetKeyName(210, "User info.png")
        Me.ImageList1.Images.SetKeyName(211, "User login.png")
        Me.ImageList1.Images.SetKeyName(212, "User.png")
        Me.ImageList1.Images.SetKeyName(213, "Users.png")
        Me.ImageList1.Images.SetKeyName(214, "Video file.png")
        Me.ImageList1.Images.SetKeyName(215, "Visual communication.png")
        Me.ImageList1.Images.SetKeyName(216, "Warning.png")
        Me.ImageList1.Images.SetKeyName(217, "Web page.png")
        Me.ImageList1.Images.SetKeyName(218, "Web-camera v2.png")
        Me.ImageList1.Images.SetKeyName(219, "Web-camera.png")
        Me.ImageList1.Images.SetKeyName(220, "Wizard.png")
        Me.ImageList1.Images.SetKeyName(221, "Woman.png")
        Me.ImageList1.Images.SetKeyName(222, "Women.png")
        Me.ImageList1.Images.SetKeyName(223, "Worker.png")
        Me.ImageList1.Images.SetKeyName(224, "Writing pencil.png")
        Me.ImageList1.Images.SetKeyName(225, "Yellow magnifier.png")
        Me.ImageList1.Images.SetKeyName(226, "Yes v3.png")
        Me.ImageList1.Images.SetKeyName(227, "Yes.png")
        Me.ImageList1.Images.SetKeyName(228, "Youth.png")
        Me.ImageList1.Images.SetKeyName(229, "Zoom in SH.png")
        Me.ImageList1.Images.SetKeyName(230, "Zoom in.png")
        Me.ImageList1.Images.SetKeyName(231, "Zoom out.png")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 15)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Document No."
        '
        'INVNOn
        '
        Me.INVNOn.AutoCompletion = True
        Me.INVNOn.AutoDropDown = True
        Me.INVNOn.AutoSize = False
        Me.INVNOn.Caption = ""
        Me.INVNOn.CaptionHeight = 17
        Me.INVNOn.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.INVNOn.ColumnCaptionHeight = 17
        Me.INVNOn.ColumnFooterHeight = 17
        Me.INVNOn.ColumnHeaders = False
        Me.INVNOn.ContentHeight = 15
        Me.INVNOn.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.INVNOn.DropMode = CType(1, C1.Win.C1List.DropModeEnum)
        Me.INVNOn.EditorBackColor = System.Drawing.SystemColors.Window
        Me.INVNOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVNOn.Images.Add(CType(resources.GetObject("INVNOn.Images"), System.Drawing.Image))
        Me.INVNOn.ItemHeight = 15
        Me.INVNOn.Location = New System.Drawing.Point(109, 7)
        Me.INVNOn.MatchEntryTimeout = CType(2000, Long)
        Me.INVNOn.MaxDropDownItems = CType(5, Short)
        Me.INVNOn.MaxLength = 32767
        Me.INVNOn.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.INVNOn.Name = "INVNOn"
        Me.INVNOn.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.INVNOn.Size = New System.Drawing.Size(350, 21)
        Me.INVNOn.TabIndex = 33
        Me.INVNOn.VisualStyle = CType(4, C1.Win.C1List.VisualStyle)
        Me.INVNOn.PropBag = resources.GetString("INVNOn.PropBag")
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(384, 32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox1.TabIndex = 35
        Me.CheckBox1.Text = "With Logo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'C1Button1
        '
        Me.C1Button1.BackColor = System.Drawing.Color.Red
        Me.C1Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button1.Location = New System.Drawing.Point(465, 6)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(166, 40)
        Me.C1Button1.TabIndex = 34
        Me.C1Button1.Text = "Execute"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'C1Button2
        '
        Me.C1Button2.BackColor = System.Drawing.Color.Red
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.Location = New System.Drawing.Point(637, 6)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(166, 40)
        Me.C1Button2.TabIndex = 37
        Me.C1Button2.Text = "DESGIN"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(281, 32)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox2.TabIndex = 38
        Me.CheckBox2.Text = "With Header"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(109, 31)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(115, 17)
        Me.CheckBox3.TabIndex = 39
        Me.CheckBox3.Text = "With Container List"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.DesignerControl1)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(988, 640)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "DESIGN"
        '
        'DesignerControl1
        '
        Me.DesignerControl1.AskSave = True
        Me.DesignerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DesignerControl1.LayoutState = resources.GetString("DesignerControl1.LayoutState")
        Me.DesignerControl1.Location = New System.Drawing.Point(0, 0)
        Me.DesignerControl1.Name = "DesignerControl1"
        Me.DesignerControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DesignerControl1.Size = New System.Drawing.Size(988, 640)
        Me.DesignerControl1.TabIndex = 0
        Me.DesignerControl1.UIStyle = CType(10, FastReport.Utils.UIStyle)
        '
        'Report1
        '
        Me.Report1.NeedRefresh = False
        Me.Report1.ReportResourceString = resources.GetString("Report1.ReportResourceString")
        Me.Report1.Tag = Nothing
        '
        'C1SizerLight1
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        '
        'DOCPRNCHK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1032, 730)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.INVNOn)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Name = "DOCPRNCHK"
        Me.Text = "Document Print/View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        CType(Me.INVNOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        CType(Me.DesignerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Report1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents INVNOn As C1.Win.C1List.C1Combo
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents PreviewControl1 As FastReport.Preview.PreviewControl
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents itemTiles As C1.Win.C1Tile.C1TileControl
    Friend WithEvents Group2 As C1.Win.C1Tile.Group
    Friend WithEvents Tile5 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile6 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile8 As C1.Win.C1Tile.Tile
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents DesignerControl1 As FastReport.Design.StandardDesigner.DesignerControl
    Friend WithEvents Report1 As FastReport.Report
End Class
