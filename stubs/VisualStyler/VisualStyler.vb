' Stand-in for the VisualStyler skinning library (assembly SkinSoft.VisualStyler): the members the wizard sets. It holds no licence and accepts none.
Namespace SkinSoft.VisualStyler

    Public Class VisualStyler

        Public Property License As Licensing.VisualStylerLicense
        Public Property CustomBackgroundPaint As Boolean
        Public Property SkinSystemControls As Boolean
        Public Property SkinToggleButtons As Boolean
        Public Property SkinCommonDialogs As Boolean
        Public Property UseSystemFonts As Boolean
        Public Property GlobalExcludeTag As String
        Public Property GlobalIncludeTag As String
        Public Property ToolStripStyle As ToolStripRenderStyle
        Public Property HookSystemDrawing As Boolean
        Public Property HookVisualStyles As Boolean
        Public Property HookSystemColors As Boolean
        Public Property TargetControls As TargetControls
        Public Property SkinMode As SkinMode
        Public Property ShadowStyle As ShadowStyle

        Public Sub LoadVisualStyle(ByVal fileName As String)
            ' No licence is accepted here, so a style is never loaded.
            Throw New System.ComponentModel.LicenseException(GetType(VisualStyler), Me, "No valid VisualStyler license.")
        End Sub

    End Class

    Public Enum ToolStripRenderStyle
        Office2007
    End Enum

    Public Enum TargetControls
        All
    End Enum

    Public Enum SkinMode
        AppSkin
    End Enum

    Public Enum ShadowStyle
        Standard
    End Enum

End Namespace
