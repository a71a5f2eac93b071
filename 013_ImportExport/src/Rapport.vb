' Imports TurboDLL and declares the Rapport class, which has no members.
Imports TurboDLL
Public Class Rapport
   
End Class
