' Declares the component container, a shared tab-controls page and the selection fields that this
' partial form holds on top of its tree-page base.
Option Strict On
Option Explicit On


Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.2.2")>
Partial Public Class frmNkyBasicCalendarInfo
    Inherits frmNkyTreePageBase

    Private components As System.ComponentModel.IContainer

    Friend UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage

    Private m_shikyuKbnID As String
    ''' <summary>
    ''' Typed as the entry form, distinct from the inherited ParentForm property.
    ''' </summary>
    Private m_ParentForm As frmNkyBasicInfoEntry
    Private m_SelectKoyouKbnID As Integer
    ''' <summary>
    ''' Holds integer IDs, while m_shikyuKbnID keeps its ID as a string.
    ''' </summary>
    Private m_NoInputShikyuKbnID As List(Of Integer)
End Class
