''' <summary>
''' An on-screen keyboard form where each letter button and the space button pass one character to
''' Addtext, which appends it to tbxTypedString. The back button removes the last character. The
''' Caps and Shift buttons each flip a Boolean field and recolour themselves to show their state.
''' Addtext reads both flags, so letters come out uppercase when exactly one flag is on. Neither
''' flag is cleared by a key press, and the Load handler passes the form to StyleXP.
''' </summary>
Public Class frmkeyboard
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Addtext(ByVal CharVal As Char)
        ' Xor makes the two flags cancel out: with Caps on and Shift off, "q" becomes "Q"; with
        ' both on, it stays "q". ToUpper leaves a space unchanged.
        If Caps Xor Shift Then
            CharVal = Char.ToUpper(CharVal)
        End If
        ' The whole string is rebuilt and reassigned for each key.
        tbxTypedString.Text = tbxTypedString.Text + CharVal
    End Sub
    Private Sub cmdQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdQ.Click
        Call Addtext("q")
    End Sub

    Private Sub cmdW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdW.Click
        Call Addtext("w")
    End Sub

    Private Sub cmdE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdE.Click
        Call Addtext("e")
    End Sub

    Private Sub cmdR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdR.Click
        Call Addtext("r")
    End Sub

    Private Sub cmdBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Dim intLen As Integer
        intLen = Len(tbxTypedString.Text)
        ' On an empty box the length is 0, and Mid would be asked for length -1, so nothing is
        ' done.
        If intLen > 0 Then
            ' Mid is 1-based, so "abc" (length 3) keeps characters 1 to 2, giving "ab".
            tbxTypedString.Text = Mid(tbxTypedString.Text, 1, Len(tbxTypedString.Text) - 1)
        End If
    End Sub
    Private Sub cmdSpace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpace.Click
        Call Addtext(" ")
    End Sub
    Private Sub cmdT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdT.Click
        Call Addtext("t")
    End Sub
    Private Sub cmdY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdY.Click
        Call Addtext("y")
    End Sub
    Private Sub cmdU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdU.Click
        Call Addtext("u")
    End Sub
    Private Sub cmdI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdI.Click
        Call Addtext("i")
    End Sub
    Private Sub cmdO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdO.Click
        Call Addtext("o")
    End Sub
    Private Sub cmdP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdP.Click
        Call Addtext("p")
    End Sub
    Dim Caps As Boolean = False
    ''' <summary>
    ''' The colours mirror the new state: white on CadetBlue when on, black on white when off.
    ''' </summary>
    Private Sub cmdCaps_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCaps.Click
        If Caps = True Then
            cmdCaps.BackColor = Color.White
            cmdCaps.ForeColor = Color.Black
            Caps = False
        Else
            cmdCaps.BackColor = Color.CadetBlue
            cmdCaps.ForeColor = Color.White
            Caps = True
        End If
    End Sub
    Dim Shift As Boolean = False
    ''' <summary>
    ''' Shift stays latched until pressed again, because Addtext never resets it.
    ''' </summary>
    Private Sub cmdShift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdShift.Click
        If Shift = True Then
            cmdShift.BackColor = Color.White
            cmdShift.ForeColor = Color.Black
            Shift = False
        Else
            cmdShift.BackColor = Color.CadetBlue
            cmdShift.ForeColor = Color.White
            Shift = True
        End If
    End Sub

    Private Sub frmkeyboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
    End Sub
End Class
