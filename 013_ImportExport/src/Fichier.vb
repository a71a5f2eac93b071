''' <summary>
''' Declares the Fichier class, which has no fields or methods.
''' </summary>
Public Class Fichier


End Class
