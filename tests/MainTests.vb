' The main window: each menu item and picture tile opens its screen; the register screens open once, maximised, inside it; closing it ends the program.
Public Class MainTests
    ''' <summary>
    ''' Looks through Application.OpenForms for a form with the given Name that is also Visible,
    ''' returning Nothing when none matches, so a screen that is created but left hidden counts as
    ''' not opened.
    ''' </summary>
    Function Opened(ByVal name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Name = name AndAlso x.Visible)
    End Function

    <Test()> Public Sub EachMenuItemAndTileOpensItsScreen()
        Dim m = Login()
        ' Keys are Object because menu items and picture tiles are clicked in different ways;
        ' NGOFORM, EXForm, DOCPRNCHK and PI_Form each appear twice, once for the menu and once for
        ' a tile.
        Dim screens As New List(Of KeyValuePair(Of Object, String)) From {
            New KeyValuePair(Of Object, String)(m.SeriesMasterToolStripMenuItem, "SER_FORM"),
            New KeyValuePair(Of Object, String)(m.ToolStripMenuItem2, "DOCMAST"),
            New KeyValuePair(Of Object, String)(m.SoftwareSETUPToolStripMenuItem, "NEWLoginForm"),
            New KeyValuePair(Of Object, String)(m.ToolStripMenuItem4, "oldtonew"),
            New KeyValuePair(Of Object, String)(m.USERSETUPToolStripMenuItem14, "USER_SETUP"),
            New KeyValuePair(Of Object, String)(m.CompanyModificationToolStripMenuItem, "COMP_ADD"),
            New KeyValuePair(Of Object, String)(m.MasterManagementToolStripMenuItem, "mastForm"),
            New KeyValuePair(Of Object, String)(m.PerformaInvoiceToolStripMenuItem, "PI_Form"),
            New KeyValuePair(Of Object, String)(m.ExportDocumentationToolStripMenuItem, "EXForm"),
            New KeyValuePair(Of Object, String)(m.ExportNegociationToolStripMenuItem, "NGOFORM"),
            New KeyValuePair(Of Object, String)(m.DOCUMENTPRINTVIEWToolStripMenuItem, "DOCPRNCHK"),
            New KeyValuePair(Of Object, String)(m.ExportRegisterToolStripMenuItem, "EXPORT_REG"),
            New KeyValuePair(Of Object, String)(m.C1PictureBox1, "NGOFORM"),
            New KeyValuePair(Of Object, String)(m.C1PictureBox2, "EXForm"),
            New KeyValuePair(Of Object, String)(m.C1PictureBox3, "DOCPRNCHK"),
            New KeyValuePair(Of Object, String)(m.C1PictureBox4, "PI_Form")}
        For Each s In screens
            ' Menu items expose PerformClick, but the tiles are not ToolStripItems, so their
            ' OnClick is invoked through Raise instead.
            If TypeOf s.Key Is ToolStripItem Then CType(s.Key, ToolStripItem).PerformClick() Else Raise(s.Key, "OnClick", EventArgs.Empty)
            Dim f = Opened(s.Value)
            Assert.IsNotNull(f, s.Value)
            ' Disposing each screen before the next click matters for the repeated names:
            ' otherwise a tile's lookup could find the form its menu item left open and pass even
            ' if the tile opened nothing.
            f.Dispose()
        Next
        ' No screen may show a message box just by being opened.
        Assert.IsEmpty(Messages)
    End Sub

    <Test()> Public Sub RegisterScreensOpenOnceMaximisedInside()
        Dim m = Login()
        Dim items As New Dictionary(Of ToolStripItem, String) From {{m.SeriesMasterToolStripMenuItem, "SER_FORM"}, {m.USERSETUPToolStripMenuItem14, "USER_SETUP"}, {m.ExportRegisterToolStripMenuItem, "EXPORT_REG"}}
        For Each item In items
            item.Key.PerformClick()
            Dim f = Opened(item.Value)
            ' Each register screen must be an MDI child of the main window itself and open
            ' maximised.
            Assert.AreSame(m, f.MdiParent, item.Value)
            Assert.AreEqual(FormWindowState.Maximized, f.WindowState, item.Value)
        Next
        ' Clicking the series item a second time must reuse the open SER_FORM: Single throws if a
        ' second child of that name was created.
        m.SeriesMasterToolStripMenuItem.PerformClick()
        Dim front = m.MdiChildren.Where(Function(x) x.Name = "SER_FORM").Single()
        ' Index 0 in the MDI area's Controls collection is the front-most child, so this shows the
        ' reused screen was brought forward, not left behind the others.
        Assert.AreEqual(0, front.Parent.Controls.GetChildIndex(front))
    End Sub

    ' The screen opened from the menu lies inside the main window, in an MDI area that fills it.
    <Test()> Public Sub OpenedScreenIsSeenInsideTheMainWindow()
        Dim m = Login()
        m.SeriesMasterToolStripMenuItem.PerformClick()
        Dim area = Opened("SER_FORM").Parent
        Assert.Greater(area.Width, m.ClientSize.Width \ 2)
        Assert.Greater(area.Height, m.ClientSize.Height \ 2)
    End Sub

    ''' <summary>
    ''' Has no Test attribute; ClosingTheMainWindowEnds runs it by name through Apart, so the
    ''' program ending on Close does not stop the test run itself.
    ''' </summary>
    Public Sub CloseMainApart()
        Dim m = Login()
        Console.WriteLine("OPEN " & m.Visible)
        m.Close()
        Console.WriteLine("STILL RUNNING")
    End Sub

    <Test()> Public Sub ClosingTheMainWindowEnds()
        ' "OPEN True" proves the window was visible before Close; a missing "STILL RUNNING" shows
        ' that execution never reached the line after m.Close().
        Dim output = Apart("CloseMainApart")
        StringAssert.Contains("OPEN True", output)
        StringAssert.DoesNotContain("STILL RUNNING", output)
    End Sub
End Class
