''' <summary>
''' Holds one contact's name, address and telephone, which are set directly, entered through a modal
''' dialog, or shown in another dialog. ReadContactInfo blanks the three dialog boxes before showing
''' it, so earlier entries don't reappear. It copies them back only when the result isn't Cancel. A
''' cancelled read therefore leaves the fields unchanged, and on a new instance Name stays Nothing.
''' </summary>
Public Class ContactInfo
    Public Name As String
    Public Address As String
    Public Tel As String
    Dim Notes As String
    Public Sub SetContactInfo(ByVal NME As String, ByVal Addr As String, ByVal Telephone As String)
        Name = NME
        Address = Addr
        Tel = Telephone
    End Sub

    Public Sub ReadContactInfo()
        ReadContactInfoDialog.TextBox1.Text = ""
        ReadContactInfoDialog.TextBox2.Text = ""
        ReadContactInfoDialog.TextBox3.Text = ""
        If ReadContactInfoDialog.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If
        Name = ReadContactInfoDialog.TextBox1.Text()
        Address = ReadContactInfoDialog.TextBox2.Text()
        Tel = ReadContactInfoDialog.TextBox3.Text()
    End Sub

    Public Sub DisplayContact()
        DisplayContactInfo.TextBox1.Text = Name
        DisplayContactInfo.TextBox2.Text = Address
        DisplayContactInfo.TextBox3.Text = Tel
        DisplayContactInfo.ShowDialog()
    End Sub
End Class
