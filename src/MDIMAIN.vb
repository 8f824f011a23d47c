''' <summary>
''' Main MDI window of the program: on load it shows the company name and user text, turns itself
''' into an MDI container and paints the child-hosting area white. Menu items and picture boxes open
''' other forms through their shared default instances. Series, user setup and export register open
''' as maximized MDI children only when IsFormOpen(sFormName) reports them closed, and otherwise are
''' brought to the front. The other forms open as separate windows. A timer hides two labels once
''' more than two forms are open, and closing this window ends the whole program.
''' </summary>
Public Class MDIMAIN

    Dim mdiChildForm As New Form
    Dim jocky


    ''' <summary>
    ''' End stops the whole program at once, so closing the main window also closes every other open
    ''' form without their usual closing sequence.
    ''' </summary>
    Private Sub MDIMAIN_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub
    ''' <summary>
    ''' The MdiClient is the inner control that hosts the child windows, so setting Me.BackColor
    ''' alone would not change the visible background.
    ''' </summary>
    Private Sub SetBackGroundColorOfMDIForm()
        Dim mdiclient As Control
        ' Loop through all of the form's controls looking
        ' for the control of type MdiClient.
        For Each mdiclient In Me.Controls
            ' Controls also holds menus, labels and picture boxes, and only the MdiClient is
            ' recolored.
            If TypeOf mdiclient Is MdiClient Then
                ' Set the BackColor of the MdiClient control.
                mdiclient.BackColor = Color.White
            End If
        Next
    End Sub
    Private Sub MDIMAIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMPANY1.Text = SOFT_CNM
        usrnm.Text = ussr

        ' Order matters: the MdiClient exists only after IsMdiContainer is True, and giving a form
        ' an MdiParent that is not a container throws.
        Me.IsMdiContainer = True
        mdiChildForm.MdiParent = Me
        SetBackGroundColorOfMDIForm()

    End Sub


    Private Sub SeriesMasterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeriesMasterToolStripMenuItem.Click

        sFormName = "SER_FORM"
        ' Uses the shared default instance of the form, so repeated clicks act on the same form
        ' while it stays open.
        Dim frm As Form = SER_FORM   ' Buffer variable

        If IsFormOpen(sFormName) = False Then       ' IsFormOpen()
            ' Make the form a MDI child.
            ' The main window becomes the parent.
            frm.MdiParent = Me
            'This is the part that maximizes the form.
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
        Else
            ' Already open, so the existing child is raised instead of a second copy being
            ' created, and its window state is left as the user set it.
            frm.BringToFront()
        End If

        ' Only the local reference is dropped, and the form stays open as a child of this window.
        frm = Nothing       ' Clear buffer

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Counts Application.OpenForms, which includes this main window, so with main plus one
        ' other form the count is 2 and the labels stay visible, while a third form makes it 3 and
        ' hides them.
        Dim openFormCount = 0
        For Each frm As Form In Application.OpenForms
            openFormCount += 1
        Next
        If openFormCount > 2 Then
            Label6.Visible = False
            Label5.Visible = False
        Else
            Label6.Visible = True
            Label5.Visible = True
        End If
    End Sub

    Private Sub USERSETUPToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles USERSETUPToolStripMenuItem14.Click
        sFormName = "USER_SETUP"
        Dim frm As Form = USER_SETUP

        ' IsFormOpen() function checks whether the form is already opened.
        If IsFormOpen(sFormName) = False Then
            ' Make the form a MDI child.
            ' The main window becomes the parent.
            frm.MdiParent = Me
            'This is the part that maximizes the form.
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
        Else
            frm.BringToFront()
        End If

        frm = Nothing   ' Clear buffer.
    End Sub

    Private Sub PerformaInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PerformaInvoiceToolStripMenuItem.Click
        ' Shown without an MdiParent, so it opens as a separate top-level window.
        PI_Form.Show()
    End Sub

    Private Sub ExportDocumentationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportDocumentationToolStripMenuItem.Click
        EXForm.Show()
    End Sub

    Private Sub ExportNegociationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportNegociationToolStripMenuItem.Click
        NGOFORM.Show()
    End Sub

    ''' <summary>
    ''' Picture boxes repeat the menu actions as shortcuts.
    ''' </summary>
    Private Sub C1PictureBox1_Click(sender As Object, e As EventArgs) Handles C1PictureBox1.Click
        NGOFORM.Show()
    End Sub

    Private Sub C1PictureBox2_Click(sender As Object, e As EventArgs) Handles C1PictureBox2.Click
        EXForm.Show()
    End Sub

    Private Sub C1PictureBox4_Click(sender As Object, e As EventArgs) Handles C1PictureBox4.Click
        PI_Form.Show()
    End Sub

    ''' <summary>
    ''' Has no Handles clause and is not wired to any event here.
    ''' </summary>
    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub DOCUMENTPRINTVIEWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DOCUMENTPRINTVIEWToolStripMenuItem.Click
        DOCPRNCHK.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        DOCMAST.Show()
    End Sub

    Private Sub Label6_Click_1(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub C1PictureBox3_Click(sender As Object, e As EventArgs) Handles C1PictureBox3.Click
        DOCPRNCHK.Show()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub SoftwareSETUPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoftwareSETUPToolStripMenuItem.Click
        ' The value is set before Show, so it is already set when the login form's code runs.
        mmcode = 3 : NEWLoginForm.Show()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        oldtonew.Show()
    End Sub

    Private Sub ExportRegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportRegisterToolStripMenuItem.Click
        ' Same open-or-raise pattern as the series form, keyed by sFormName.
        sFormName = "EXPORT_REG"
        Dim frm As Form = EXPORT_REG
        If IsFormOpen(sFormName) = False Then       ' IsFormOpen()
            ' Make the form a MDI child.
            ' The main window becomes the parent.
            frm.MdiParent = Me
            'This is the part that maximizes the form.
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
        Else
            frm.BringToFront()
        End If

        frm = Nothing       ' Clear buffer
    End Sub

    Private Sub CompanyModificationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompanyModificationToolStripMenuItem.Click
        ' Set before showing the company form, as with mmcode above.
        commod = 1
        COMP_ADD.Show()
    End Sub

    Private Sub MasterManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterManagementToolStripMenuItem.Click
        mastForm.Show()
    End Sub
End Class
