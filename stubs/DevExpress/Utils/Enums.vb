' Stand-in for the DevExpress.Utils enums the forms name: where a caption or image sits
' (Locations) and which icon a tooltip shows (ToolTipIconType).
Namespace DevExpress.Utils

    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum ToolTipIconType
        None
        Information
        Hand
    End Enum

End Namespace
