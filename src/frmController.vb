Public Class frmController

    ''' <summary>
    ''' Form resizes and splitter moves both route here, so the column widths are recomputed after
    ''' either.
    ''' </summary>
    Private Sub AdjustGUI(ByRef sender As Object, ByRef e As System.EventArgs)
        lvApps_Resize(sender, e)
    End Sub

    Private Sub DisplayApps(Optional ByVal FromDirectory As String = "")

        ' The list is cleared before refilling, so repeated calls do not duplicate the two
        ' entries.
        Me.cbLVAppsAutoStart.Visible = False
        Me.cbLVAppsAutoStart.Items.Clear()
        Me.cbLVAppsAutoStart.Items.Add("Disabled")
        Me.cbLVAppsAutoStart.Items.Add("Single")

        Me.lvApps.Items.Clear()
        Me.lvApps.View = View.Details
        Me.lvApps.FullRowSelect = True
        Dim lvI As ListViewItem
        For Each App As KeyValuePair(Of String, clsAppHeader) In Apps.Available
            ' The dictionary key becomes the item key. Subitems must follow the column order,
            ' because lvApps_MouseUp picks editors by column 2 and column 4.
            lvI = Me.lvApps.Items.Add(App.Key, App.Value.Name, "")
            lvI.SubItems.Add(App.Value.Description)
            lvI.SubItems.Add(App.Value.AutoStart)
            lvI.SubItems.Add(App.Value.Instances)
            lvI.SubItems.Add(App.Value.MaxInstances)
        Next

    End Sub

    Private Sub PopulateToolbar()
        Dim tsb As ToolStripItem

        ' Each icon is loaded from disk relative to the application base directory. Image.FromFile
        ' throws if the file is missing.
        tsb = New ToolStripButton(Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Images/Icons/16/application_add.png"))
        tsb.Name = "createapp"
        tsb.ToolTipText = "Create Application"
        Me.tsApps.Items.Add(tsb)

        tsb = New ToolStripButton(Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Images/Icons/16/application_edit.png"))
        tsb.Name = "editapp"
        tsb.ToolTipText = "Edit Application"
        Me.tsApps.Items.Add(tsb)

        tsb = New ToolStripButton(Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Images/Icons/16/application_delete.png"))
        tsb.Name = "removeapp"
        tsb.ToolTipText = "Remove Application"
        Me.tsApps.Items.Add(tsb)

        Me.tsApps.Items.Add(New ToolStripSeparator)

        tsb = New ToolStripButton(Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Images/Icons/16/application_form_add.png"))
        tsb.Name = "createinstance"
        tsb.ToolTipText = "Create Instance"
        Me.tsApps.Items.Add(tsb)

        tsb = New ToolStripButton(Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Images/Icons/16/application_form_edit.png"))
        tsb.Name = "editinstance"
        tsb.ToolTipText = "Edit Instance"
        Me.tsApps.Items.Add(tsb)

        tsb = New ToolStripButton(Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Images/Icons/16/application_form_delete.png"))
        tsb.Name = "removeinstance"
        tsb.ToolTipText = "Remove Instance"
        Me.tsApps.Items.Add(tsb)
    End Sub

    Private Sub frmController_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplayApps()
        PopulateToolbar()
    End Sub

    Private Sub frmController_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        AdjustGUI(sender, e)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This call comes after InitializeComponent, so every designer control exists when
        ' DMachineLoad runs.
        DMachineLoad()

    End Sub

    Private lvItem As ListViewItem
    Private lvSubItem As Integer

    Private Sub getLVItemAndSubitemIndex(ByRef lv As ListView, ByRef lvI As ListViewItem, ByRef iSubItem As Integer, ByRef sender As Object, ByRef e As System.Windows.Forms.MouseEventArgs)
        'Get the item the user clicked on.
        lvI = lv.GetItemAt(e.X, e.Y)
        If lvI Is Nothing Then
            iSubItem = -1
        Else
            Dim lnrFirstColLeft As Int32 = lvI.Bounds.Left
            Dim iCol As Integer = 0
            Dim fclicked As Boolean = False

            ' Both column edges are inclusive, so a click exactly on a border matches the left
            ' column first. A click right of the last column ends the loop with no match.
            Do
                Dim lnColWidth As Int32 = lv.Columns(iCol).Width
                Debug.Print("COL[" & iCol & "]" & vbTab & e.X & vbTab & lnrFirstColLeft & vbTab & (lnrFirstColLeft + lnColWidth) & vbTab & lnColWidth & vbTab & (e.X >= lnrFirstColLeft And e.X <= lnrFirstColLeft + lnColWidth).ToString)

                If e.X >= lnrFirstColLeft And e.X <= lnrFirstColLeft + lnColWidth Then
                    fclicked = True
                Else
                    iCol += 1
                    lnrFirstColLeft += lnColWidth

                End If

            Loop Until fclicked Or iCol >= lv.Columns.Count

            If fclicked Then
                iSubItem = iCol
            Else
                iSubItem = -1
            End If
        End If

    End Sub

    ''' <summary>
    ''' The returned rectangle is in the coordinates of the ListView's parent, because the editors
    ''' sit in the same panel as lvApps.
    ''' </summary>
    Private Sub getLVItemSubitemBounds(ByRef lv As ListView, ByRef lvI As ListViewItem, ByRef iSubItem As Integer, ByRef ClickedItem As Rectangle, ByRef sender As Object, ByRef e As System.Windows.Forms.MouseEventArgs)
        If Not lvI Is Nothing Then

            Dim iCol As Integer = 0

            'Get the bounds of the item the user clicked on.
            ClickedItem = lvItem.Bounds
            'This is the bounds of the Item and in Details view contains
            'the bounds of subitem[0]. The X property is therefore the left of
            'the item, moved left when the list is scrolled horizontally. Adding
            'the width of subsequent columns iterates through the subitems to
            'find the bounds of the one clicked.
            'If no subitem was found, use the Width of the ListView.
            If iSubItem < 0 Then
                ' With no subitem hit, the editor spans the whole ListView width.
                ClickedItem.Width = lv.Width
            ElseIf iSubItem > 0 Then
                'If the user clicked on any later subitem iterate through
                'the subitems until the correct one is found
                iCol = 1

                ' With the widths set in lvApps_Resize and a description column 212 wide, subitem
                ' 2 gets X = item left + 93 + 212 and width 62 before the offsets below.
                Do

                    'If the loop has reached the subitem clicked, then it has
                    'already added the width of the previous subitem to its
                    'left value (X). So now it simply needs to set the width
                    'of the subitem to the width of that subitem only.
                    ClickedItem.X += lv.Columns(iCol - 1).Width()
                    ClickedItem.Width = lv.Columns(iCol).Width
                    iCol += 1
                Loop While iCol <= iSubItem
                iCol -= 1
            Else
                ' Subitem 0 is the item text and starts at the item's left, so only its width is needed.
                ClickedItem.Width = lv.Columns(iCol).Width
            End If

            'Calculate the bounds of the subitem to return
            'lv.Left accounts for the placement of the ListView
            'within the form.
            'Padding the rectangle by 2 adds an offset
            'to account for borders on the ListView
            ClickedItem.X += lv.Left + 2
            ' Item bounds are relative to the ListView's client area. Adding lv.Top moves the
            ' rectangle into the panel shared with the editors.
            ClickedItem.Y += lv.Top

        End If

    End Sub

    Public Sub displayLVDropdown(ByRef cmb As ComboBox, ByRef ClickedItem As Rectangle, ByRef Value As String)
        'Show the ComboBox positioned at the subitem clicked,
        'sized, bounded, and with the same text as the subitem.
        cmb.Bounds = ClickedItem
        cmb.Text = Value
        cmb.Visible = True
        ' lvApps is docked to fill the same panel, so without BringToFront the editor would be
        ' drawn behind it.
        cmb.BringToFront()
        cmb.Focus()
    End Sub

    Public Sub displayLVTextbox(ByRef txt As TextBox, ByRef ClickedItem As Rectangle, ByRef Value As String)
        'Show the Textbox positioned at the subitem clicked,
        'sized, bounded, and with the same text as the subitem.
        txt.Bounds = ClickedItem
        txt.Text = Value
        txt.Visible = True
        txt.BringToFront()
        txt.Focus()
    End Sub

    Private Sub lvApps_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvApps.MouseUp
        'Determine the index of the subitem clicked.
        Dim ClickedItem As Drawing.Rectangle
        getLVItemAndSubitemIndex(Me.lvApps, Me.lvItem, Me.lvSubItem, sender, e)
        getLVItemSubitemBounds(Me.lvApps, Me.lvItem, Me.lvSubItem, ClickedItem, sender, e)

        If Not lvItem Is Nothing Then
            'Determine what column was clicked on and open the appropriate
            'dropdown control on the bounds of the item clicked.
            Select Case Me.lvSubItem
                ' The auto-start column stores 0 or 1. These map to the combo entries at the same
                ' index. Any other value is shown unchanged.
                Case 2 'Open the auto start dropdown
                    Select Case lvItem.SubItems(Me.lvSubItem).Text
                        Case "0"
                            displayLVDropdown(Me.cbLVAppsAutoStart, ClickedItem, "Disabled")
                        Case "1"
                            displayLVDropdown(Me.cbLVAppsAutoStart, ClickedItem, "Single")
                        Case Else
                            displayLVDropdown(Me.cbLVAppsAutoStart, ClickedItem, lvItem.SubItems(Me.lvSubItem).Text)
                    End Select
                Case 4 'Open the max instances textbox
                    displayLVTextbox(Me.txtLVApps, ClickedItem, lvItem.SubItems(Me.lvSubItem).Text)
                Case Else
            End Select
        End If

    End Sub

    Private Sub lvApps_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvApps.SelectedIndexChanged
        If Me.lvApps.SelectedItems.Count > 0 Then
            ' The group box caption shows the selected application's name, and it is blank when
            ' nothing is selected.
            Me.gbApp.Text = Me.lvApps.SelectedItems.Item(0).Text
        Else
            Me.gbApp.Text = ""
        End If

    End Sub


    Private Sub lvApps_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvApps.Resize

        ' This guard covers column indexes 0 to 4 used below. Description takes the remaining
        ' width. With a client width of 527 it gets 527 - (19 + 93 + 62 + 60 + 81) = 212, and
        ' never less than 197.
        If Me.lvApps.Columns.Count > 4 Then
            Me.lvApps.Columns(0).Width = 93
            Me.lvApps.Columns(2).Width = 62
            Me.lvApps.Columns(3).Width = 60
            Me.lvApps.Columns(4).Width = 81
            Dim newWidth As Integer = Me.lvApps.ClientSize.Width - (19 + Me.lvApps.Columns(0).Width + Me.lvApps.Columns(2).Width + Me.lvApps.Columns(3).Width + Me.lvApps.Columns(4).Width)
            If newWidth < 197 Then newWidth = 197
            Me.lvApps.Columns(1).Width = newWidth
        End If

    End Sub

    Private Sub AppSplitter_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles AppSplitter.SplitterMoved
        AdjustGUI(sender, e)
    End Sub

    Private Sub cbLVAppsAutoStart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbLVAppsAutoStart.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Escape)
                Me.cbLVAppsAutoStart.Text = lvItem.SubItems(Me.lvSubItem).Text
                Me.cbLVAppsAutoStart.Visible = False
            Case Chr(Keys.Enter)
                'Chr(Keys.Enter) will dismiss the Combobox.
                'The Leave event will update the item with the new data.
                Me.cbLVAppsAutoStart.Visible = False
        End Select

    End Sub

    Private Sub cbLVAppsAutoStart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLVAppsAutoStart.Leave
        ' The shown word is mapped back to the stored number, as a choice from the list is.
        cbLVAppsAutoStart_SelectedValueChanged(sender, e)

    End Sub

    Private Sub cbLVAppsAutoStart_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLVAppsAutoStart.SelectedValueChanged
        On Error GoTo err

        Dim iVal As Integer
        ' Display text is mapped back to the stored number. The round trip through Integer
        ' normalises numeric text, for example "01" becomes "1". Non-numeric text fails the
        ' conversion and jumps to err.
        Dim sVal As String = Me.cbLVAppsAutoStart.Text.ToUpper
        If sVal = "DISABLED" Then sVal = "0"
        If sVal = "SINGLE" Then sVal = "1"
        iVal = sVal
        sVal = iVal.ToString
        If Me.lvSubItem < 1 Then
            Me.lvItem.Text = sVal
        Else
            Me.lvItem.SubItems.Item(Me.lvSubItem).Text = sVal
        End If
        Me.cbLVAppsAutoStart.Visible = False
        Exit Sub
err:
        Me.lvItem.SubItems.Item(Me.lvSubItem).Text = "0"
        Me.cbLVAppsAutoStart.Visible = False
    End Sub

    Private Sub txtLVApps_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLVApps.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Escape)
                ' The text box takes back the cell's text, so Leave writes nothing new.
                If Me.lvSubItem < 1 Then
                    Me.txtLVApps.Text = Me.lvItem.Text
                Else
                    Me.txtLVApps.Text = Me.lvItem.SubItems.Item(Me.lvSubItem).Text
                End If
                Me.txtLVApps.Visible = False
            Case Chr(Keys.Enter)
                'Chr(Keys.Enter) will dismiss the Textbox.
                'The Leave event will update the item with the new data.
                Me.txtLVApps.Visible = False
        End Select

    End Sub

    Private Sub txtLVApps_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLVApps.Leave
        If Me.lvSubItem < 1 Then
            Me.lvItem.Text = Me.txtLVApps.Text
        Else
            Me.lvItem.SubItems.Item(Me.lvSubItem).Text = Me.txtLVApps.Text
        End If
        Me.txtLVApps.Visible = False

    End Sub
End Class
