' Stand-in for ComponentFactory.Krypton.Docking (Krypton Docking), which no package registry serves:
' only the members lorviNor calls or its designers set, written from those callers. lorviNor docks no
' pages, so the manager only holds its settings.
Imports ComponentFactory.Krypton.Navigator

Namespace ComponentFactory.Krypton.Docking

    Public Enum DockingCloseRequest
        RemovePage
    End Enum

    Public Class KryptonDockingManager
        Inherits Component
        Public Property DefaultCloseRequest As DockingCloseRequest

        ''' <summary>Would let the form's pages float in their own windows; none are made floating here.</summary>
        Public Sub ManageFloating(form As Form)
        End Sub
    End Class

    Public Class KryptonDockableNavigator
        Inherits KryptonNavigator
    End Class

End Namespace
