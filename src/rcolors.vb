''' <summary>
''' Reset puts rd, gd and bd at 0 with min -20 and max +20; OK only hides the form, so the values
''' stay readable afterwards.
''' </summary>
Public Class rcolors
    Private Sub initB_Click(sender As Object, e As EventArgs) Handles initB.Click
        ' these are the default settings
        rd.Value = 0
        rmin.Value = -20
        rmax.Value = +20
        gd.Value = 0
        gmin.Value = -20
        gmax.Value = +20
        bd.Value = 0
        bmin.Value = -20
        bmax.Value = +20
    End Sub

    Private Sub OKb_Click(sender As Object, e As EventArgs) Handles OKb.Click
        Me.Hide() ' just hide the dialog
    End Sub
End Class
