' Stand-in for DevExpress.XtraPrinting.Native.ReflectorBar: a progress reflector that moves a
' progress bar control (its Maximum and Position) while a document is built.
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraPrinting.Native
    Public Class ReflectorBar
        Inherits ProgressReflector

        Private ReadOnly mBar As ProgressBarControl

        Public Sub New(ByVal progressBar As ProgressBarControl)
            mBar = progressBar
        End Sub

        Public Overrides Property Maximum As Integer
            Get
                Return MyBase.Maximum
            End Get
            Set(ByVal value As Integer)
                MyBase.Maximum = value
                If mBar IsNot Nothing Then mBar.Properties.Maximum = value
            End Set
        End Property

        Public Overrides Property Position As Integer
            Get
                Return MyBase.Position
            End Get
            Set(ByVal value As Integer)
                MyBase.Position = value
                If mBar IsNot Nothing Then
                    mBar.Position = MyBase.Position
                    mBar.Refresh()
                End If
            End Set
        End Property
    End Class
End Namespace
