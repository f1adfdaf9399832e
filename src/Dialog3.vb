''' <summary>
''' Modal dialog that stores the user's choice of "Plastic" or "Elastic" in SectionClass, which is
''' declared outside this class, and then closes with an OK or Cancel result.
''' </summary>
Public Class Dialog3

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Elastic is the fallback, so SectionClass becomes "Elastic" whenever rbPlastic is not
        ' checked, even if no option is selected.
        If rbPlastic.Checked Then
            SectionClass = "Plastic"
        Else
            SectionClass = "Elastic"
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel leaves SectionClass as it was.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
