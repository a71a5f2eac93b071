' Stands for the project's Resources.resx (My.Resources.Resources): the images of the buttons
' of the import, export and paste windows. The art itself is not part of the sources and nothing
' reads it back, so each image is a blank 16x16 bitmap, made afresh on each call as
' ResourceManager.GetObject does.
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function ImageVierge() As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(16, 16)
        End Function

        Friend ReadOnly Property check2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property copy_paste_16x() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property cut() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property delete2() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property delete21() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property disk_blue() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property gear() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property import1() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property paste() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

        Friend ReadOnly Property undo() As Global.System.Drawing.Bitmap
            Get
                Return ImageVierge()
            End Get
        End Property

    End Module

End Namespace
