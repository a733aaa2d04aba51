' The tests of DalnonoContact share its one list, so they stay in this one class and run one after another;
' the dialog test ends on Show(), which loads the shipped file again, so their order does not matter.
Public Class ContactTests

  ''' <summary>
  ''' Writes a contact file of two countries, each with a flag of its own colour, into a new folder.
  ''' </summary>
  Private Shared Function WriteContactFile() As String
    Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Directory.CreateDirectory(folder)
    For Each flag In {("red.png", Color.Red), ("blue.png", Color.Blue)}
      Using bitmap As New Bitmap(16, 16)
        Graphics.FromImage(bitmap).Clear(flag.Item2)
        bitmap.Save(Path.Combine(folder, flag.Item1))
      End Using
    Next
    Dim fileName As String = Path.Combine(folder, "Contacts.xml")
    File.WriteAllText(fileName,
      "<Contacts><Country ID='Zland' Code='7' Flag='red.png'><Line>Zed Ltd</Line><Line>Phone 1</Line><Address>Z Road 1</Address></Country>" &
      "<Country ID='Aland' Code='358' Flag='blue.png'><Line>Aa Oy</Line><Address>A Street 2</Address></Country></Contacts>")
    Return fileName
  End Function

  <Fact>
  Public Sub CountryContactsGivesTheShippedCountries()
    Dim countries = DalnonoContact.CountryContacts.Countries
    Assert.Equal({"Germany 49", "Austria 43", "Switzerland 41"}, countries.Select(Function(c) c.CountryID & " " & c.CountryCode))
    Assert.Equal({"Example Sales Germany", "Phone +49 000 000000"}, countries(0).Text)
    Assert.Equal("Example Street 1, 00000 Example Town", countries(0).Address)
    Assert.All(countries, Sub(c) Assert.Equal(16, c.Flag.Width))
  End Sub

  <Fact>
  Public Sub LoadReplacesTheCountriesByThoseOfTheFile()
    Dim contacts As New CountryContacts
    Dim fileName As String = WriteContactFile()
    contacts.Load(fileName)
    contacts.Load(fileName)

    Assert.Equal({"Zland", "Aland"}, contacts.Countries.Select(Function(c) c.CountryID))
    Dim zland As IContactData = contacts.Countries(0)
    Assert.Equal(7, zland.CountryCode)
    Assert.Equal({"Zed Ltd", "Phone 1"}, zland.Text)
    Assert.Equal("Z Road 1", zland.Address)
    Assert.Equal(Color.Red.ToArgb(), zland.Flag.GetPixel(0, 0).ToArgb())

    contacts.Load(fileName & ".missing")
    Assert.Empty(contacts.Countries)
  End Sub

  ''' <summary>
  ''' Opens the modal dialog through show, reads each tab's id, flag colour and text (or what went wrong), clicks OK
  ''' and checks that the closed dialog was disposed.
  ''' </summary>
  Private Shared Function ReadDialog(ByVal show As Action) As List(Of String)
    Dim tabs As New List(Of String)
    Dim dialog As Form = Nothing
    Dim handler As EventHandler =
      Sub()
        If Application.OpenForms.Count = 0 Then Return
        RemoveHandler Application.Idle, handler
        dialog = Application.OpenForms(0)
        Try
          Dim tabControl = CType(dialog.Controls("TabControl1"), TabControl)
          For Each tab As TabPage In tabControl.TabPages
            Dim flag = CType(tabControl.ImageList.Images(tab.ImageIndex), Bitmap)
            tabs.Add(tab.Text & " " & flag.GetPixel(8, 8).Name & " " & CType(tab.Controls(0), ContactUserControl).Controls(0).Text)
          Next
        Catch ex As Exception
          tabs.Add(ex.ToString())
        Finally
          CType(dialog.AcceptButton, Button).PerformClick()
        End Try
      End Sub
    AddHandler Application.Idle, handler
    show()
    Assert.True(dialog.IsDisposed)
    Return tabs
  End Function

  <Fact>
  Public Sub ShowOpensOneTabPerCountryAndOkClosesIt()
    Dim nl As String = Environment.NewLine
    Assert.Equal({"Zland ffff0000 Zed Ltd" & nl & "Phone 1" & nl & nl & "Z Road 1", "Aland ff0000ff Aa Oy" & nl & nl & "A Street 2"},
                 ReadDialog(Sub() DalnonoContact.Show(WriteContactFile())))
    Assert.Equal(3, ReadDialog(AddressOf DalnonoContact.Show).Count)
  End Sub

End Class
