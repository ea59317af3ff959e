' Stand-in for the outside framework (MicroFour.StrataFrame): the enum values that the designers name.
Namespace MicroFour.StrataFrame.UI

    Public Enum CloseButtonType
        None
    End Enum

    Public Enum MinimizeBodyBehaviorType
        None
    End Enum

    Public Enum ListViewColumnPopulationType
        AllFields
    End Enum

    Public Enum BrowseDialogAllSearchTypes
        SearchUsingEquals
    End Enum

    Public Enum BrowseDialogDateTimeAction
        SearchWithoutTime
    End Enum

End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Enum ApplicationThemeEffects
        Gradient
        Glass
    End Enum

End Namespace
