''' <summary>
''' Declares an empty Friend class with no members or behavior.
''' </summary>
Friend Class UserControl1

End Class
