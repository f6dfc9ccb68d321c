' Stand-in for the NETXP components (NETXP.Components ImageStore) and docking (NETXP.Controls.Docking).
Imports System.ComponentModel

Namespace NETXP.Components
    ' Holds one image for the form to use.
    Public Class ImageStore
        Inherits Component
        Public Property Image As Image

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace NETXP.Controls.Docking
    ' Bars stay docked where the form puts them; no floating windows, so their titles are not shown.
    Public Class DockingManagerExtender
        Inherits Component
        Public Property ContainerControl As ContainerControl
        Public Property InnerControl As Control
        Public Property OuterControl As Control

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetTitle(ByVal ctl As Control, ByVal title As String)
        End Sub

        Public Sub SetFullTitle(ByVal ctl As Control, ByVal title As String)
        End Sub
    End Class
End Namespace
