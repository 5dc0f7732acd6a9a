''' <summary>
''' Sorts the first C contacts by Name with a bubble sort that swaps out-of-order neighbours and
''' repeats passes until one makes no swap. With fewer than two contacts, no comparison runs.
''' </summary>
Public Class ContactsWithSort
    Inherits ContactList
    Public Sub Sort()
        Dim Changes As Boolean
        Dim Temp As ContactInfo
        Do
            Changes = False
            For I = 0 To C - 2
                If ContactArr(I).Name > ContactArr(I + 1).Name Then
                    Changes = True
                    Temp = ContactArr(I)
                    ContactArr(I) = ContactArr(I + 1)
                    ContactArr(I + 1) = Temp
                End If
            Next
        Loop While (Changes)

    End Sub
End Class
