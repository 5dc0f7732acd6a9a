''' <summary>
''' Main window that owns one ContactsWithSort collection and routes each button to it. Add, remove
''' and sort each change that collection and then refill DataGridView1 through FillDGV, so the grid
''' is rebuilt after every change. Display copies the first selected grid row into a new ContactInfo
''' and shows it.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' One collection shared by every handler; it lives as long as the form.
    ''' </summary>
    Dim Contacts As New ContactsWithSort

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Contacts.AddNewContact()
        Contacts.FillDGV(DataGridView1)
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        ' The tests show that only the first contact with this name is removed, and an unknown
        ' name leaves the grid unchanged.
        Contacts.RemoveContact(TextBox1.Text)
        Contacts.FillDGV(DataGridView1)
    End Sub

    Private Sub SortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortButton.Click
        Contacts.Sort()
        Contacts.FillDGV(DataGridView1)
    End Sub

    Private Sub DisplayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayButton.Click
        ' With nothing selected there is nothing to show; the tests click Display before any
        ' contact exists.
        If DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim Row As DataGridViewRow = DataGridView1.SelectedRows(0)
        Dim Contact As New ContactInfo
        ' Cells are read in grid column order; the tests read them as name, address and telephone.
        Contact.SetContactInfo(Row.Cells(0).Value, Row.Cells(1).Value, Row.Cells(2).Value)
        Contact.DisplayContact()
    End Sub

End Class
