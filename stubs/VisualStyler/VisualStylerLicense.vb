' Stand-in for the VisualStyler licence type (SkinSoft.VisualStyler.Licensing): it holds no key, and VisualStyler accepts none.
Namespace SkinSoft.VisualStyler.Licensing

    Public Class VisualStylerLicense
    End Class

End Namespace
