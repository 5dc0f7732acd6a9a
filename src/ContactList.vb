Public Class ContactList
    Protected ContactArr() As ContactInfo
    Protected C As Integer
    Public Sub AddNewContact()
        ' C counts filled slots 0 to C-1, so after the increment the new contact goes in slot C-1;
        ' C=3 fills slot 2. A cancelled read leaves Name Nothing, and the slot is given back.
        C = C + 1
        ContactArr(C - 1) = New ContactInfo
        ContactArr(C - 1).ReadContactInfo()
        If ContactArr(C - 1).Name Is Nothing Then C = C - 1
    End Sub

    Public Sub RemoveContact(ByVal Name As String)
        For I = 0 To C - 1
            If ContactArr(I).Name = Name Then
                ' Shifts every later slot down by one, keeping order; only the first matching name
                ' is removed.
                For I1 = I + 1 To 999
                    ContactArr(I1 - 1) = ContactArr(I1)
                Next
                C = C - 1
                Exit Sub
            End If
        Next
    End Sub

    Public Sub FillDGV(ByVal DGV As DataGridView)
        DGV.Rows.Clear()
        For I = 0 To C - 1
            DGV.Rows.Add(ContactArr(I).Name, ContactArr(I).Address, ContactArr(I).Tel)
        Next
    End Sub

    Public Sub New()
        C = 0
        ' Indices 0 to 999 give 1000 slots.
        ReDim ContactArr(999)
    End Sub

    Public Sub New(ByVal NoOfReads As Integer)
        C = 0
        ReDim ContactArr(999)
        For I = 0 To NoOfReads - 1
            AddNewContact()
        Next
    End Sub

End Class
