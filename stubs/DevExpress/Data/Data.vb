' Stand-in for DevExpress: DevExpress.Data enums and the mask manager types named in MaskSettings.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum
End Namespace

Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
    Public Class RegularMaskManager
    End Class
End Namespace
