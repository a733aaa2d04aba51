''' <summary>
''' Keeps the countries read from an XML contact file, one per Country element under Contacts. The
''' parameterless Load reads Contacts.xml from the assembly's folder; each ContactData copies its
''' element's ID, integer code, Line texts in order and Address, and opens its flag image from the
''' contact file's folder.
''' </summary>
Public Class CountryContacts
  Implements ICountryContacts

  Private ReadOnly _Countries As New List(Of IContactData)

  Public ReadOnly Property Countries() As List(Of IContactData) Implements ICountryContacts.Countries
    Get
      Return _Countries
    End Get
  End Property

  ''' <summary>
  ''' Reads the contact file that ships beside the library.
  ''' </summary>
  Public Sub Load()
    ' CodeBase gives a URI, so LocalPath turns it into a file path before the folder is taken.
    Load(Path.Combine(Path.GetDirectoryName(New Uri(GetType(CountryContacts).Assembly.CodeBase).LocalPath), "Contacts.xml"))
  End Sub

  ''' <summary>
  ''' Replaces the countries by those of the file; a file that does not exist gives none.
  ''' </summary>
  Public Sub Load(ByVal fileName As String)
    ' Clearing first makes each load replace the list, and a missing file leaves it empty.
    _Countries.Clear()
    If Not File.Exists(fileName) Then Return

    For Each country As XElement In XDocument.Load(fileName).<Contacts>.<Country>
      _Countries.Add(New ContactData(country, Path.GetDirectoryName(fileName)))
    Next
  End Sub

End Class

Friend Class ContactData
  Implements IContactData

  Public Sub New(ByVal country As XElement, ByVal folder As String)
    Flag = New Bitmap(Path.Combine(folder, country.@Flag))
    CountryID = country.@ID
    CountryCode = CInt(country.@Code)
    Text = country.<Line>.Select(Function(line) line.Value).ToList()
    Address = country.<Address>.Value
  End Sub

  Public ReadOnly Property Flag() As Bitmap Implements IContactData.Flag
  Public ReadOnly Property CountryID() As String Implements IContactData.CountryID
  Public ReadOnly Property CountryCode() As Integer Implements IContactData.CountryCode
  Public ReadOnly Property Text() As List(Of String) Implements IContactData.Text
  Public ReadOnly Property Address() As String Implements IContactData.Address

End Class
