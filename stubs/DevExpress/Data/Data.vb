' Stand-in for DevExpress: DevExpress.Data enums and the mask manager types named in MaskSettings.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None = 0
    End Enum
    Public Enum SummaryItemType
        Sum = 0
        Count = 3
    End Enum
End Namespace

Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
    Public Class RegularMaskManager
    End Class
End Namespace
