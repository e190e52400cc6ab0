''' <summary>
''' The controller's jobs, each through frmController as the program starts it: New runs
''' DMachineLoad, then Show raises Load, which runs DisplayApps and PopulateToolbar. Events are
''' raised through the controls' own On... methods, so the form's Handles clauses route them.
''' </summary>
Public Class frmControllerTests
    Implements IDisposable

    Private ReadOnly frm As New frmController

    ''' <summary>
    ''' Runs before the first instance is built, so before the frm field initializer loads Apps.xml
    ''' through BaseDirectory. It changes ApplicationBase on the object returned by the non-public
    ''' property, reached by reflection, instead of building a new setup.
    ''' </summary>
    Shared Sub New()
        ' Mono gives the test domain its base directory without the trailing separator that the
        ' program's own domain has, and that the program's paths expect.
        Dim setup As AppDomainSetup = GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(AppDomain.CurrentDomain)
        ' Appends only when the separator is missing, so running again leaves the path unchanged.
        If Not setup.ApplicationBase.EndsWith("/") Then setup.ApplicationBase &= "/"
    End Sub

    ''' <summary>
    ''' Each test gets its own controller, because xUnit builds a new instance of the class for
    ''' every test; Dispose then closes that form.
    ''' </summary>
    Public Sub New()
        frm.Show()
        ' Lets queued window messages run before the test reads the form's state.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    Private Shared Sub Raise(ByVal ctl As Control, ByVal onEvent As String, ByVal e As EventArgs)
        ' Looks the method up on the control's runtime type with NonPublic, since the On...
        ' methods are protected; invoking it raises the event as user input would.
        ctl.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {e})
    End Sub

    Private Shared Sub PressEnter(ByVal ctl As Control)
        ' Keys.Enter is 13, so ChrW gives the carriage return a real Enter key press delivers.
        Raise(ctl, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
    End Sub

    ''' <summary>The left edge of a column in the list's client coordinates.</summary>
    Private Function ColumnLeft(ByVal col As Integer) As Integer
        ' The first row's left edge is where column 0 starts, so it shifts with horizontal
        ' scrolling. Adding the widths before col gives that column's edge; with widths 93 and 197
        ' and a left of 0, column 2 starts at 290.
        ColumnLeft = frm.lvApps.Items(0).Bounds.Left
        For i As Integer = 0 To col - 1
            ColumnLeft += frm.lvApps.Columns(i).Width
        Next
    End Function

    Private Sub ClickAt(ByVal x As Integer, ByVal y As Integer)
        Raise(frm.lvApps, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    Private Sub ClickCell(ByVal row As Integer, ByVal col As Integer)
        Dim b As Rectangle = frm.lvApps.Items(row).Bounds
        ' Three pixels right of the edge keeps the click inside the column, and half the row
        ' height puts it on the row's middle.
        ClickAt(ColumnLeft(col) + 3, b.Top + b.Height \ 2)
    End Sub

    ''' <summary>The editors sit in the list's panel, 2 pixels in for its border.</summary>
    Private Sub AssertAtCell(ByVal editor As Control, ByVal row As Integer, ByVal col As Integer)
        Dim lv As ListView = frm.lvApps
        ' Subtracting the first row's left makes the expected position the list's left, plus the
        ' border, plus the widths of the columns before col.
        Assert.Equal(lv.Left + 2 + ColumnLeft(col) - lv.Items(0).Bounds.Left, editor.Left)
        Assert.Equal(lv.Top + lv.Items(row).Bounds.Top, editor.Top)
        Assert.Equal(lv.Columns(col).Width, editor.Width)
    End Sub

    Private Sub AssertColumnWidths()
        Dim lv As ListView = frm.lvApps
        ' The fixed columns add up to 315, so a client width of 600 leaves 285 for Description;
        ' any width under 512 gives 197.
        Dim rest As Integer = Math.Max(197, lv.ClientSize.Width - (19 + 93 + 62 + 60 + 81))
        Assert.Equal({93, rest, 62, 60, 81}, lv.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Width))
    End Sub

    <Fact>
    Public Sub StartLoadsTheShippedApplicationsAndOpensTheWindow()
        ' Counts the entries straight from the file, so the test does not depend on Available.
        Dim shipped As Integer = XDocument.Load(AppDomain.CurrentDomain.BaseDirectory & "Apps.xml").<apps>.<app>.Count
        Assert.True(frm.Visible)
        Assert.True(shipped > 0)
        Assert.Equal(shipped, Apps.Available.Count)
        Assert.Equal(shipped, frm.lvApps.Items.Count)
        ' A second controller loads again; the count stays the same only because the dictionary is
        ' cleared first, since Add would throw on a repeated key.
        Using second As New frmController
            Assert.Equal(shipped, Apps.Available.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ListShowsOneRowPerApplicationInColumnOrder()
        Assert.Equal({"Application", "Description", "Auto Start", "Instances", "Max Instances"}, frm.lvApps.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        For Each app As KeyValuePair(Of String, clsAppHeader) In Apps.Available
            ' Looks each row up by its dictionary key, which DisplayApps gave the item.
            Dim cells = frm.lvApps.Items(app.Key).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)
            Assert.Equal({app.Value.Name, app.Value.Description, CStr(app.Value.AutoStart), CStr(app.Value.Instances), CStr(app.Value.MaxInstances)}, cells)
        Next
    End Sub

    <Fact>
    Public Sub ToolbarHoldsSixIconButtonsWithTooltipsAroundASeparator()
        Dim items As List(Of ToolStripItem) = frm.tsApps.Items.Cast(Of ToolStripItem).ToList
        ' The separator sits at index 3; removing it lines up the six buttons with the expected
        ' names.
        Assert.IsType(Of ToolStripSeparator)(items(3))
        items.RemoveAt(3)
        Assert.Equal({"createapp", "editapp", "removeapp", "createinstance", "editinstance", "removeinstance"}, items.Select(Function(i) i.Name))
        Assert.Equal({"Create Application", "Edit Application", "Remove Application", "Create Instance", "Edit Instance", "Remove Instance"}, items.Select(Function(i) i.ToolTipText))
        Assert.All(items, Sub(i) Assert.Equal(New Size(16, 16), i.Image.Size))
    End Sub

    <Fact>
    Public Sub SelectingARowPutsItsNameInTheGroupBoxCaption()
        frm.lvApps.Items(1).Selected = True
        Assert.Equal(frm.lvApps.Items(1).Text, frm.gbApp.Text)
        frm.lvApps.Items(1).Selected = False
        ' Deselecting the row empties the caption.
        Assert.Equal("", frm.gbApp.Text)
    End Sub

    <Fact>
    Public Sub AutoStartCellOpensTheDropdownThereAndAChoiceMapsBackToANumber()
        Dim cell As ListViewItem.ListViewSubItem = frm.lvApps.Items(0).SubItems(2)
        Dim cb As ComboBox = frm.cbLVAppsAutoStart
        ' Starts from a known value so the dropdown's shown text can be checked.
        cell.Text = "0"
        ClickCell(0, 2)
        Assert.True(cb.Visible)
        Assert.Equal("Disabled", cb.Text)
        Assert.Equal({"Disabled", "Single"}, cb.Items.Cast(Of String))
        AssertAtCell(cb, 0, 2)
        ' Choosing an item writes its number to the cell and hides the dropdown.
        cb.SelectedItem = "Single"
        Assert.Equal("1", cell.Text)
        Assert.False(cb.Visible)
        ' Leave follows the hidden combo and keeps the number, not the shown word.
        Raise(cb, "OnLeave", EventArgs.Empty)
        Assert.Equal("1", cell.Text)
        ClickCell(0, 2)
        PressEnter(cb)
        Assert.False(cb.Visible)
        ' Escape cancels: the cell keeps its value.
        ClickCell(0, 2)
        Raise(cb, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Escape)))
        Assert.False(cb.Visible)
        Raise(cb, "OnLeave", EventArgs.Empty)
        Assert.Equal("1", cell.Text)
    End Sub

    <Fact>
    Public Sub MaxInstancesCellOpensTheTextboxThereAndLeavingWritesIt()
        Dim cell As ListViewItem.ListViewSubItem = frm.lvApps.Items(2).SubItems(4)
        Dim txt As TextBox = frm.txtLVApps
        ClickCell(2, 4)
        Assert.True(txt.Visible)
        Assert.Equal(cell.Text, txt.Text)
        AssertAtCell(txt, 2, 4)
        ' Enter only hides the box; the cell changes when Leave follows.
        txt.Text = "7"
        PressEnter(txt)
        Assert.False(txt.Visible)
        Raise(txt, "OnLeave", EventArgs.Empty)
        Assert.Equal("7", cell.Text)
    End Sub

    <Fact>
    Public Sub ResizingTheWindowOrMovingTheSplitterRecomputesTheColumnWidths()
        ' Shrinking every column first proves that the resize recomputes all of the widths.
        For Each c As ColumnHeader In frm.lvApps.Columns : c.Width = 40 : Next
        frm.Width += 150
        AssertColumnWidths()
        For Each c As ColumnHeader In frm.lvApps.Columns : c.Width = 40 : Next
        frm.AppSplitter.SplitterDistance += 20
        AssertColumnWidths()
    End Sub

    <Fact>
    Public Sub DescriptionColumnKeepsAtLeast197WhenTheListIsNarrow()
        ' At this width the list's client area is below 512, so Description falls back to its
        ' floor.
        frm.Width = 300
        Assert.Equal(197, frm.lvApps.Columns(1).Width)
        AssertColumnWidths()
    End Sub

    <Fact>
    Public Sub ClickOnTheBorderPastTheLastColumnOrBelowTheRowsOpensNoEditor()
        Dim row As Rectangle = frm.lvApps.Items(0).Bounds
        Dim last As Rectangle = frm.lvApps.Items(frm.lvApps.Items.Count - 1).Bounds
        ' Both column edges are inclusive: the border between Description and Auto Start hits
        ' Description.
        ClickAt(ColumnLeft(2), row.Top + 2)
        ' ColumnLeft(5) is the right edge of the last column, so this click lands past all
        ' columns.
        ClickAt(ColumnLeft(5) + 5, row.Top + 2)
        ' Clicks below the last row, where no item is hit.
        ClickAt(ColumnLeft(2) + 3, last.Bottom + 5)
        Assert.False(frm.cbLVAppsAutoStart.Visible)
        Assert.False(frm.txtLVApps.Visible)
    End Sub

    <Fact>
    Public Sub AutoStartShowsNamesForZeroAndOneAndStoresNumbersThroughInteger()
        Dim cell As ListViewItem.ListViewSubItem = frm.lvApps.Items(0).SubItems(2)
        Dim cb As ComboBox = frm.cbLVAppsAutoStart
        cell.Text = "1"
        ClickCell(0, 2)
        Assert.Equal("Single", cb.Text)
        cb.SelectedItem = "Disabled"
        Assert.Equal("0", cell.Text)
        ' "01" is neither stored number as text, so the dropdown shows it raw; raising the
        ' selection change writes it back through Integer, which gives "1".
        cell.Text = "01"
        ClickCell(0, 2)
        Assert.Equal("01", cb.Text)
        Raise(cb, "OnSelectedValueChanged", EventArgs.Empty)
        Assert.Equal("1", cell.Text)
        ' A word that is no number resets the cell to 0 and leaves the name alone.
        Dim name As String = frm.lvApps.Items(0).Text
        ClickCell(0, 2)
        ' Text typed into the dropdown that parses as no number reaches the cell on Leave.
        cb.Text = "abc"
        Raise(cb, "OnLeave", EventArgs.Empty)
        Assert.Equal("0", cell.Text)
        Assert.Equal(name, frm.lvApps.Items(0).Text)
    End Sub
End Class
