''' <summary>
''' Empty class in the RalleVan namespace that declares no fields or methods.
''' </summary>
Class Form2

End Class
