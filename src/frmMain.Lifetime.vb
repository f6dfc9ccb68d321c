Option Strict Off
Option Explicit On

Partial Public Class frmMain
    ' -------------------------
    ' AUTO GENERATED VARIABLES
    ' -------------------------

    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' The base Form must be constructed before InitializeComponent adds the command bars,
        ' docks and status panels to it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose() is called from code, not from the finalizer.
        ' Managed components may be released only on that path, because during finalization they
        ' may already have been collected.
        If disposing Then
            ' components stays Nothing when the form holds no designer components that need
            ' disposal, so this check prevents a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths so the base Form still releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
