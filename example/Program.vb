''' <summary>
''' Without arguments, prints each country's ID and code, then shows the dialog; otherwise shows
''' that for the named contact file.
''' </summary>
Module Program

  Sub Main(ByVal args() As String)
    If args.Length = 0 Then
      For Each contact As IContactData In DalnonoContact.CountryContacts.Countries
        Console.WriteLine(contact.CountryID & " " & contact.CountryCode)
      Next
      DalnonoContact.Show()
    Else
      DalnonoContact.Show(args(0))
    End If
  End Sub

End Module
