' Stand-in for the outside tab control library that Form1.Designer.vb uses: a plain TabControl
' that holds the style settings the designer assigns. The tabs are drawn as a TabControl draws them.
Namespace Global.System.Windows.Forms

    Public Enum TabStyle
        None
        VisualStudio
    End Enum

    Public Class CustomTabControl
        Inherits TabControl

        Public Property DisplayStyle As TabStyle
        Public ReadOnly Property DisplayStyleProvider As New DisplayStyleProvider
    End Class

    Public Class DisplayStyleProvider
        Public Property BorderColor As Color
        Public Property BorderColorHot As Color
        Public Property BorderColorSelected As Color
        Public Property CloserColor As Color
        Public Property FocusTrack As Boolean
        Public Property HotTrack As Boolean
        Public Property ImageAlign As ContentAlignment
        Public Property Opacity As Single
        Public Property Overlap As Integer
        Public Property Padding As Point
        Public Property Radius As Integer
        Public Property ShowTabCloser As Boolean
        Public Property TextColor As Color
        Public Property TextColorDisabled As Color
        Public Property TextColorSelected As Color
    End Class

End Namespace
