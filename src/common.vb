' Declares shared enumerations and a delegate: pane_kind lists pane kinds, while the Xini
' namespace names section and entry edits and the handler signature for node-change notifications.
Imports System
Imports System.Resources
Imports System.Web
Imports System.Xml.Serialization
Imports System.Windows.Forms

Public Enum pane_kind
    pane_welcome
    pane_project
    pane_album
    pane_photo
    pane_build
End Enum ' pane_kind

Namespace Xini
    Public Enum NodeChange
        SectionAdded
        SectionDeleted
        SectionMoved
        SectionRenamed
        EntryAdded
        EntryDeleted
        EntryMoved
        EntryRenamed
        ''' <summary>
        ''' Only entries have a Changed member; sections can only be added, deleted, moved or
        ''' renamed.
        ''' </summary>
        EntryChanged
    End Enum

    Public Delegate Sub NodeChangedEventHandler(ByVal sender As Object, ByVal e As NodeChangedEventArgs)
End Namespace ' Qualeria.Xini
