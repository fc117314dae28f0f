''' <summary>
''' Gathers a range search choice from three options: greater than, less than or between. The second
''' text box and its label show only for between. OK and Cancel set DialogResult and close the form,
''' which suits ShowDialog, with the values read from the controls afterwards.
''' </summary>
Public Class frmRangeSearch

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each option handler acts only when its own button becomes checked and ignores the unchecking
    ''' of the option being left, so the newly checked option alone sets visibility.
    ''' </summary>
    Private Sub optGreaterThan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGreaterThan.CheckedChanged
        If Me.optGreaterThan.Checked = True Then
            Me.Label2.Visible = False
            Me.txtMax.Visible = False
        End If
    End Sub

    Private Sub optLessThan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLessThan.CheckedChanged
        If Me.optLessThan.Checked = True Then
            Me.Label2.Visible = False
            Me.txtMax.Visible = False
        End If
    End Sub

    Private Sub optBetween_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBetween.CheckedChanged
        If Me.optBetween.Checked = True Then
            Me.Label2.Visible = True
            Me.txtMax.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Load does nothing, so txtMax starts with whatever visibility the designer gives it until an
    ''' option changes.
    ''' </summary>
    Private Sub frmRangeSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
