' Provides a form for entering a new product supplier. On load it applies the shared styling and
' then a colour scheme read from the application's config file. Saving requires a supplier name
' and inserts one row into VJ_PROD_SUPPLIERS through the shared connection VJDBConn. After a
' successful insert it locks the entry fields and enables New. New opens a fresh copy of this form
' under the same MDI parent and closes the current one.
Imports System.Data.OleDb
Partial Public Class frmProd_Add_Supplier
    Private Sub frmProd_Add_Supplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        ' Called after StyleXP, so the configured colours are applied last and win over any
        ' earlier setting of the same properties.
        SetColourScheme()
    End Sub
    Private Sub frmProd_Add_Supplier_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim objCSC As New clsConfigSettingClass

            objCSC.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The match is exact and case-sensitive. Any value other than "TRUE", including
            ' "true", leaves the form with its default styling.
            If objCSC.MyGet("EnableColourScheme") = "TRUE" Then
                If objCSC.MyGet("CustomerToolBar") = "TRUE" Then
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    Me.CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                ' Controls holds only the panel's direct children, so controls nested inside a
                ' child container keep their own font colour.
                For Each ctrl As Control In BlendPanel1.Controls
                    ctrl.ForeColor = System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("FontColour"))
                Next

                ' A BlendDir value that matches none of the four cases leaves the panel's existing
                ' blend unchanged.
                Select Case objCSC.MyGet("BlendDir")
                    Case "Horizontal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("EndColour")))
                    Case "Vertical"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(objCSC.MyGet("EndColour")))
                End Select

                Me.Refresh()
            End If

        Catch ex As Exception
            ' Any failure, such as a colour string FromHtml cannot parse, skips the remaining
            ' scheme steps and is only reported.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Private Sub Save()
        Try
            Dim objOleDbCommand As OleDbCommand
            Dim sSQL As String
            Dim rowsaffected As Int16

            With Me
                ' Only an empty name is rejected. A name made only of spaces passes, and all other
                ' fields may be left blank.
                If .tbxSuppName.Text = "" Then
                    BallonError("Video Junky: Missing Info", "The supplier naem is missing.", .tbxSuppName)
                    .tbxSuppName.Focus()
                    Exit Sub
                End If

                ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls
                ' below must therefore stay in the same order as this column list.
                sSQL = "INSERT INTO VJ_PROD_SUPPLIERS " & _
                        "(NAME, PHONE, ADDRESS, CONTACT_PSN, COMMENTS, LAST_UPD_PSN) " & _
                        " VALUES " & _
                        "(?, ?, ?, ?, ?, ?)"

                objOleDbCommand = New OleDbCommand(sSQL, VJDBConn)
                objOleDbCommand.Parameters.AddWithValue("@NAME", .tbxSuppName.Text)
                objOleDbCommand.Parameters.AddWithValue("@PHONE", .tbxPhone.Text)
                objOleDbCommand.Parameters.AddWithValue("@ADDRESS", .tbxAddress.Text)
                objOleDbCommand.Parameters.AddWithValue("@CONTACT_PSN", .tbxContactPsn.Text)
                objOleDbCommand.Parameters.AddWithValue("@COMMENTS", .tbxComments.Text)
                ' Stores an empty string when CurrUser is Nothing.
                objOleDbCommand.Parameters.AddWithValue("@LAST_UPD_PSN", If(CurrUser, ""))

                rowsaffected = objOleDbCommand.ExecuteNonQuery()

                ' If no row was reported, the fields stay editable and Save stays enabled, so the
                ' user can correct the entry and retry.
                If rowsaffected > 0 Then
                    With Me
                        .grpSupplierInfo.Enabled = False
                        .cmdSave.Enabled = False
                        .cmdNew.Enabled = True
                    End With
                End If

            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Supplier Info", Me.Name.ToString)
        Finally
            ' Also runs on the missing-name exit, because Exit Sub inside Try still executes
            ' Finally.
            RestoreCursor()
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            Dim objPSF As New frmProd_Add_Supplier

            With objPSF
                .MdiParent = MainForm
                .Show()

                ' The replacement form is shown before this one closes, so the MDI parent always
                ' has an open supplier form.
                Me.Close()
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
