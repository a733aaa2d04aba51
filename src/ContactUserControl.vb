Public Class ContactUserControl
  Inherits UserControl

  ''' <summary>
  ''' Shows the contact's text lines, one to a line, and below them its address.
  ''' </summary>
  Public Sub CreateView(ByVal contact As IContactData)
    Dim label As New Label
    label.Dock = DockStyle.Fill
    label.Text = String.Join(Environment.NewLine, contact.Text) & Environment.NewLine & Environment.NewLine & contact.Address
    Controls.Add(label)
  End Sub

End Class
