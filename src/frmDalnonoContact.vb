''' <summary>
''' Builds one tab per country, each with its flag image and a docked ContactUserControl, then shows
''' the form modally until OK closes it.
''' </summary>
Friend Class frmDalnonoContact


  Public Sub Display(ByVal contacts As ICountryContacts)
    CreateViews(contacts)
    Me.ShowDialog()
  End Sub

  Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
    Me.Close()
  End Sub

  Private Sub CreateViews(ByVal contacts As ICountryContacts)

    TabControl1.TabPages.Clear()
    ImageList1.Images.Clear()


    Dim i As Integer
    For i = 0 To contacts.Countries.Count - 1

      Dim contact As IContactData = contacts.Countries(i)

      Dim tab As New TabPage
      ImageList1.Images.Add(contact.Flag)
      ' This index is correct only because ImageList1 was cleared above and receives exactly one
      ' flag per country in loop order, so image i belongs to country i.
      tab.ImageIndex = i
      tab.Text = contact.CountryID

      Dim userControl As New ContactUserControl
      userControl.Dock = DockStyle.Fill
      userControl.CreateView(contact)

      tab.Controls.Add(userControl)
      TabControl1.Controls.Add(tab)

    Next

  End Sub

End Class
