' Drives Form1 as a user would; each modal dialog is answered from inside its own loop by a Timer.
Public Class ContactJobs

    ' Each tick hands the shown modal dialog of type T to the next action, until none is left.
    Private Shared Sub Answer(Of T As Form)(ParamArray Actions() As Action(Of T))
        ' Actions run in the order given, one for each dialog found.
        Dim Left As New Queue(Of Action(Of T))(Actions)
        ' A Windows Forms Timer ticks through the message loop, so it still fires while a modal
        ' dialog runs its own loop. Answer must therefore be called before the click that opens
        ' the dialog.
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, Sub()
                                    ' Ticks that come before the dialog is visible and modal just
                                    ' return and try again on the next tick.
                                    Dim Dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(F) F.Visible AndAlso F.Modal)
                                    If Dialog Is Nothing Then Exit Sub
                                    Left.Dequeue()(Dialog)
                                    ' Stopping after the last action keeps later dialogs of type T
                                    ' unanswered.
                                    If Left.Count = 0 Then Ticker.Stop()
                                End Sub
        Ticker.Start()
    End Sub

    ' Fills in "Name|Address|Telephone" and confirms.
    Private Shared Function Fill(ByVal Contact As String) As Action(Of ReadContactInfoDialog)
        ' The contact needs at least two '|' separators; otherwise Parts(2) throws when the action
        ' runs.
        Dim Parts = Contact.Split("|"c)
        Return Sub(D)
                   D.TextBox1.Text = Parts(0)
                   D.TextBox2.Text = Parts(1)
                   D.TextBox3.Text = Parts(2)
                   D.OK_Button.PerformClick()
               End Sub
    End Function

    Private Shared Sub AddContacts(ByVal Main As Form1, ByVal ParamArray Contacts() As String)
        ' All answers are queued before the first click, so the i-th dialog gets the i-th contact.
        Answer(Contacts.Select(AddressOf Fill).ToArray())
        ' C itself is unused; the loop only clicks Add once per contact.
        For Each C In Contacts
            Main.AddButton.PerformClick()
        Next
    End Sub

    Private Shared Function Rows(ByVal Grid As DataGridView) As String()
        ' Each row's cell values are joined with '|', matching Fill's input format, so rows
        ' compare directly to the contact strings.
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(R) String.Join("|", R.Cells.Cast(Of DataGridViewCell).Select(Function(C) C.Value))).ToArray()
    End Function

    <Fact>
    Public Sub AddShowsEachContactAndCancelAddsNone()
        Using Main As New Form1
            Main.Show()
            AddContacts(Main, "Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2")
            ' Cancel is answered after a name is typed, so "Cid" must not reach the grid.
            Answer(Of ReadContactInfoDialog)(Sub(D)
                                                           D.TextBox1.Text = "Cid"
                                                           D.Cancel_Button.PerformClick()
                                                       End Sub)
            Main.AddButton.PerformClick()
            Assert.Equal({"Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2"}, Rows(Main.DataGridView1))
        End Using
    End Sub

    <Fact>
    Public Sub RemoveTakesOnlyTheFirstContactWithTheTypedName()
        Using Main As New Form1
            Main.Show()
            ' Two "Ann" entries with different addresses show which one is removed.
            AddContacts(Main, "Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2", "Ann|3 Ash Ln|555-3", "Cid|4 Fir Ct|555-4")
            Main.TextBox1.Text = "Ann"
            Main.RemoveButton.PerformClick()
            Dim Expected = {"Bob|2 Oak Rd|555-2", "Ann|3 Ash Ln|555-3", "Cid|4 Fir Ct|555-4"}
            Assert.Equal(Expected, Rows(Main.DataGridView1))
            ' An absent name must leave the grid unchanged.
            Main.TextBox1.Text = "Dan"
            Main.RemoveButton.PerformClick()
            Assert.Equal(Expected, Rows(Main.DataGridView1))
        End Using
    End Sub

    <Fact>
    Public Sub SortPutsTheRowsInNameOrder()
        Using Main As New Form1
            Main.Show()
            AddContacts(Main, "Cid|4 Fir Ct|555-4", "Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2")
            Main.SortButton.PerformClick()
            Assert.Equal({"Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2", "Cid|4 Fir Ct|555-4"}, Rows(Main.DataGridView1))
        End Using
    End Sub

    <Fact>
    Public Sub DisplayShowsTheSelectedContact()
        Using Main As New Form1
            Main.Show()
            ' No answer is queued here, so a dialog opened with no row selected would go
            ' unanswered.
            Main.DisplayButton.PerformClick()
            AddContacts(Main, "Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2")
            ' Row 1 holds Bob, so the expected display is Bob's row, not Ann's.
            Main.DataGridView1.Rows(1).Selected = True
            ' Captured inside the action, before OK closes the dialog.
            Dim Shown As String = Nothing
            Answer(Of DisplayContactInfo)(Sub(D)
                                                        Shown = String.Join("|", D.TextBox1.Text, D.TextBox2.Text, D.TextBox3.Text)
                                                        D.OK_Button.PerformClick()
                                                    End Sub)
            Main.DisplayButton.PerformClick()
            Assert.Equal("Bob|2 Oak Rd|555-2", Shown)
        End Using
    End Sub

    <Fact>
    Public Sub NewContactListReadsEachContactInTurn()
        Using Main As New Form1
            ' The ContactList constructor opens the dialogs itself, so answers are queued before
            ' it and Main is never shown; the grid is only a target.
            Answer(Fill("Ann|1 Elm St|555-1"), Fill("Bob|2 Oak Rd|555-2"))
            Dim List As New ContactList(2)
            List.FillDGV(Main.DataGridView1)
            Assert.Equal({"Ann|1 Elm St|555-1", "Bob|2 Oak Rd|555-2"}, Rows(Main.DataGridView1))
        End Using
    End Sub

End Class
