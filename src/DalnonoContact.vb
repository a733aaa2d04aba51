''' <summary>
''' Exposes per-country contact data through read-only interfaces, backed by one shared
''' CountryContacts instance that DalnonoContact loads and then shows in a modal dialog. Each Show
''' overload reloads that instance, with or without a file name, before displaying it.
''' </summary>
Public Interface IContactData
  ReadOnly Property Flag() As Bitmap
  ReadOnly Property CountryID() As String
  ReadOnly Property CountryCode() As Integer
  ReadOnly Property Text() As List(Of String)
  ReadOnly Property Address() As String
End Interface

Public Interface ICountryContacts
  ReadOnly Property Countries() As List(Of IContactData)
End Interface

Public Class DalnonoContact

  Private Shared _CountryContacts As CountryContacts = New CountryContacts

  Public Shared ReadOnly Property CountryContacts() As ICountryContacts
    Get
      ' Loading happens lazily, only while the list is empty, so a load that yields no countries
      ' is repeated on every access.
      If _CountryContacts.Countries.Count = 0 Then

        _CountryContacts.Load()
      End If
      Return _CountryContacts
    End Get
  End Property

  Public Shared Sub Show()
    _CountryContacts.Load()
    ShowDialog()
  End Sub

  Public Shared Sub Show(ByVal fileName As String)
    _CountryContacts.Load(fileName)
    ShowDialog()
  End Sub

  ''' <summary>
  ''' Modal: returns only after the user closes the dialog, which is then disposed.
  ''' </summary>
  Private Shared Sub ShowDialog()
    Using f As New frmDalnonoContact
      f.Display(_CountryContacts)
    End Using
  End Sub


End Class
