''' <summary>
''' Asks for a shortcut title. Tag holds the title box, so callers read and set the title
''' through Tag.Text.
''' </summary>
Public Class AddExpansionTitle
End Class
