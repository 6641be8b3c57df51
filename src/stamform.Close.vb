' Closes the form, first offering to save pending edits, and reloads its data when reactivated
' after another part of the program sets event_panel_control to "X". The close path reuses
' Button3's handler for saving and reads error_flag afterwards to decide whether closing may
' proceed.
Partial Public Class stamform
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If key_pressed = "Y" Then
            Dim answer As String
            ' The Danish prompt is shown only when MY_Language begins with "Da"; any other value
            ' gets English.
            If Mid(MY_Language, 1, 2) = "Da" Then

                answer = MsgBox("Du har rettet stamoplysninger ! Vil du gemme disse rettelser ?", MsgBoxStyle.YesNo)

            Else

                answer = MsgBox("You have changed settings for this vehicle ! Will you save these changes ?", MsgBoxStyle.YesNo)

            End If

            If answer = MsgBoxResult.Yes Then

                Button3_Click(Button3, New System.EventArgs)

                ' A failed save leaves the form open so the unsaved edits are not discarded.
                If error_flag = "Y" Then Exit Sub

            End If

        End If


        Me.Close()

    End Sub

    Private Sub stamform_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        If event_panel_control = "X" Then

            ' The flag is cleared before reloading, so each "X" causes only one reload.
            event_panel_control = "0"

            stamform_Load(Me, New System.EventArgs)

        End If

    End Sub

End Class
