' Stand-in for the Microsoft Masked Edit ActiveX control (AxMSMask.AxMaskEdBox): a masked text box.
' Its OcxState (the ActiveX design-time state) is accepted and ignored.
Namespace AxMSMask
    Public Class AxMaskEdBox
        Inherits MaskedTextBox
        Implements ComponentModel.ISupportInitialize
        Public Property OcxState As AxHost.State
        Public Property ContainingControl As ContainerControl

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The text without the mask's literals.
        Public ReadOnly Property ClipText() As String
            Get
                If MaskedTextProvider Is Nothing Then Return Text
                Return MaskedTextProvider.ToString(False, False).Trim()
            End Get
        End Property

        Public WriteOnly Property SelStart() As Integer
            Set(ByVal value As Integer)
                SelectionStart = value
            End Set
        End Property

        Public WriteOnly Property SelLength() As Integer
            Set(ByVal value As Integer)
                SelectionLength = value
            End Set
        End Property

        ' Typed in through the mask over the selection, as the ActiveX control does (Mono's
        ' MaskedTextBox.SelectedText leaves a masked box unchanged).
        Public WriteOnly Property SelText() As String
            Set(ByVal value As String)
                Dim p As ComponentModel.MaskedTextProvider = MaskedTextProvider
                If p Is Nothing Then
                    SelectedText = value
                Else
                    Dim pos As Integer, hint As ComponentModel.MaskedTextResultHint
                    p.Replace(value, SelectionStart, SelectionStart + Math.Max(SelectionLength - 1, 0), pos, hint)
                    Text = p.ToString(False, True)
                End If
            End Set
        End Property
    End Class
End Namespace
