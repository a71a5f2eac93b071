' Stands for the project's Resources.resx (My.Resources.Resources): the image of the report button
' (document_info) and the status icons of the converted modules. The art itself is not part of
' the sources: the report button gets a blank 16x16 bitmap, and the status icons are drawn as
' plain green, red and grey discs. Each is made afresh on each call, as ResourceManager.GetObject
' does.
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function Pastille(ByVal couleur As Global.System.Drawing.Color) As Global.System.Drawing.Bitmap
            Dim image As New Global.System.Drawing.Bitmap(16, 16)
            Using g As Global.System.Drawing.Graphics = Global.System.Drawing.Graphics.FromImage(image)
                Using pinceau As New Global.System.Drawing.SolidBrush(couleur)
                    g.FillEllipse(pinceau, 2, 2, 12, 12)
                End Using
            End Using
            Return image
        End Function

        Friend ReadOnly Property document_info() As Global.System.Drawing.Bitmap
            Get
                Return New Global.System.Drawing.Bitmap(16, 16)
            End Get
        End Property

        Friend ReadOnly Property statut_ok() As Global.System.Drawing.Bitmap
            Get
                Return Pastille(Global.System.Drawing.Color.ForestGreen)
            End Get
        End Property

        Friend ReadOnly Property statut_erreur() As Global.System.Drawing.Bitmap
            Get
                Return Pastille(Global.System.Drawing.Color.Firebrick)
            End Get
        End Property

        Friend ReadOnly Property statut_nc() As Global.System.Drawing.Bitmap
            Get
                Return Pastille(Global.System.Drawing.Color.Gray)
            End Get
        End Property

    End Module

End Namespace
