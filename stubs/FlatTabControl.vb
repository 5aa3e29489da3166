' Stand-in for the FlatTabControl component (a flat-drawn TabControl) that the screens' designers
' place as FlatTabControl.FlatTabControl. It is a plain TabControl that keeps myBackColor, the
' colour the flat control painted around its tabs; the tabs here are drawn as a TabControl draws
' them.

Namespace FlatTabControl

    Public Class FlatTabControl
        Inherits System.Windows.Forms.TabControl

        Private mBackColor As System.Drawing.Color = System.Drawing.SystemColors.Control

        Public Property myBackColor() As System.Drawing.Color
            Get
                Return mBackColor
            End Get
            Set(ByVal Value As System.Drawing.Color)
                mBackColor = Value
                Me.Invalidate()
            End Set
        End Property
    End Class
End Namespace
