' Stand-in for DevExpress: DevExpress.Utils.Svg.SvgImage, the type of the vector images that My.Resources names.
Namespace DevExpress.Utils.Svg
    Public Class SvgImage
    End Class
End Namespace
