' Declares the main form's ribbon, flyout, recent-projects list and image-list controls as
' WithEvents fields, so the class's methods can bind to their events with Handles clauses.
Imports ComponentFactory.Krypton.Docking
Imports System.Threading
Imports Application = System.Windows.Forms.Application
Imports System.IO.IsolatedStorage
Partial Public Class eDMainF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' These fields are public, so code outside the form can read or replace them; assigning a new
    ''' control moves any Handles bindings to it.
    ''' </summary>
    Public WithEvents eDFlyPanel As System.Windows.Forms.Panel
    Public WithEvents eDTabImageList As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Only this class can reach these three private fields.
    ''' </summary>
    Private WithEvents eDKRecentProjects As DevComponents.DotNetBar.ListBoxAdv
    Private WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Private WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem

    Public WithEvents eDKRibbon As ComponentFactory.Krypton.Ribbon.KryptonRibbon
    Public WithEvents eDFlyOut As DevComponents.DotNetBar.Controls.Flyout
    Public WithEvents eDFlyTextHeader As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Public WithEvents eDFlyTextBody As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Public WithEvents eDFlyClose As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents eDCheckImageList As System.Windows.Forms.ImageList

End Class
