' Edits the settings of an external fractal renderer, saves them to a line-based text file, reads
' them back, and launches the renderer. charger_Click reads the same layout that
' sauvegarder_config writes: a description line and then a value line, in a fixed order (full
' screen, multiple plots, colour scale, fractal type, points save path, output file, window size,
' x range, y range, then optional parameters). lancer_Click writes this file to
' fractor\donnees.txt under the startup folder and starts fp, and finexec_fractor runs when fp
' exits. ftype_TextChanged and tmultiple_active_CheckedChanged keep the enabled controls in line
' with the chosen fractal type, and code that assigns ftype.Text or Checked raises them too.
' calc_point supplies random points for quick launches and for point files.
Imports System.IO

Public Class main
    ''' <summary>
    ''' Used only to parse jmpval from a loaded file, so "0.5" reads as 0.5 whatever the system
    ''' locale, matching the writer's replacement of "," with ".".
    ''' </summary>
    Dim englishculture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("en-GB")
    Private Sub checktype(ByVal chaine As String, ByVal type As Integer) 'type = 1:integer
        Dim j As Integer
    End Sub

    Private Sub pointssauv_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointssauv_browse.Click
        Dim ouvrir As DialogResult
        ' SaveFileDialog is shared by every handler, so the DefaultExt set here stays in force for
        ' later uses that set none, such as points_browse_Click.
        SaveFileDialog.DefaultExt = "txt"
        ouvrir = SaveFileDialog.ShowDialog()
        If ouvrir = Windows.Forms.DialogResult.OK Then
            pointssauv.Text = SaveFileDialog.FileName
        End If

    End Sub

    Private Sub fsortie_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fsortie_browse.Click
        Dim ouvrir As DialogResult
        SaveFileDialog.DefaultExt = "bmp"
        ouvrir = SaveFileDialog.ShowDialog()
        If ouvrir = Windows.Forms.DialogResult.OK Then
            fsortie.Text = SaveFileDialog.FileName
        End If


    End Sub

    ''' <summary>
    ''' Serves both the browse and the create buttons, and both ask for a path and then overwrite it
    ''' with random points, one "x;y" line per point. File number 1 is also used by
    ''' sauvegarder_config, so it must be closed before that runs. If the input box is cancelled or
    ''' holds no number, TryParse sets j to 0, no lines are written and the range becomes 1..0.
    ''' Entering "20" writes 20 lines and sets the last draw to 20.
    ''' </summary>
    Private Sub points_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles points_browse.Click, creer_points.Click
        Dim i, j As Integer
        Dim ouvrir As DialogResult
        Dim npoints As String
        Dim p() As Double
        ouvrir = SaveFileDialog.ShowDialog
        If ouvrir = Windows.Forms.DialogResult.OK Then
            points.Text = SaveFileDialog.FileName
            FileOpen(1, points.Text, OpenMode.Output)
            npoints = InputBox("How many points do you want to create?", "Random points", 20)
            Integer.TryParse(npoints, j)
            For i = 1 To j
                p = calc_point()
                PrintLine(1, n2s(p(0)) + ";" + n2s(p(1)))
            Next

            tmultiple_debut.Text = "1"
            ' Draws are numbered from 1, so the range 1..j covers every line just written.
            tmultiple_fin.Text = j
            FileClose(1)
        End If
    End Sub

    ''' <summary>
    ''' Choosing a file also selects the external colour scale, so the next save writes "N;"
    ''' followed by this path.
    ''' </summary>
    Private Sub echelle_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles echelle_browse.Click
        Dim ouvrir As DialogResult
        ouvrir = OpenFileDialog.ShowDialog()
        If ouvrir = Windows.Forms.DialogResult.OK Then
            echelle.Text = OpenFileDialog.FileName
            echellee.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Description lines are read and discarded, and for most value lines only the first character
    ''' is used. The Try has no Catch, so a short or malformed file raises an exception after some
    ''' controls have already been changed, and Finally still closes the reader.
    ''' </summary>
    Private Sub charger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles charger.Click
        Dim Flecture As StreamReader
        Dim ouvrir As DialogResult
        Dim fichier As String
        Dim buf As Char
        Dim chaine As String
        Dim tabstr() As String
        Dim tabstr2() As String
        ouvrir = OpenFileDialog.ShowDialog()
        If ouvrir = Windows.Forms.DialogResult.OK Then
            fichier = OpenFileDialog.FileName
            If fichier = "" Then Exit Sub
            Flecture = File.OpenText(fichier)
            Try
                Flecture.ReadLine() 'lecture de la ligne commentaire (Plein Ecran?)
                buf = Flecture.ReadLine.ToCharArray()(0)
                ' Only "O" or "o" checks the box, and any other first character unchecks it.
                pleinecran.Checked = (buf = "O" Or buf = "o") ' Plein Ecran ?
                Flecture.ReadLine() 'lecture de la ligne commentaire (Tracage multiple?)
                buf = Flecture.ReadLine.ToCharArray()(0)
                tmultiple_active.Checked = (buf = "O" Or buf = "o") ' Tracage multiple ?

                Flecture.ReadLine() 'lecture de la ligne de commentaire (nuances de couleur?)
                chaine = Flecture.ReadLine()

                ' tableau de nuances
                buf = chaine.ToCharArray()(0)
                ' A first character that matches no letter below leaves all colour-scale options
                ' as they were.
                If buf = "G" Or buf = "g" Then ' gris-> echellebn
                    echellebn.Checked = True
                End If
                If buf = "C" Or buf = "c" Then ' coin -> echellec
                    echellec.Checked = True
                End If
                If buf = "I" Or buf = "i" Then ' Noir->blanc -> echellenb
                    echellenb.Checked = True
                End If
                If buf = "H" Or buf = "h" Then ' HSL -> echelleh
                    echelleh.Checked = True
                End If
                If buf = "E" Or buf = "e" Then ' Semi-random
                    echellesa.Checked = True
                    ' The E line holds ten fields, the letter then the nine values in the order
                    ' the writer uses. They are parsed with the current culture, as the writer
                    ' formats them, and a field that fails to parse gives 0.
                    tabstr2 = chaine.Split(";")
                    Decimal.TryParse(tabstr2(1), rcolors.rd.Value)
                    Decimal.TryParse(tabstr2(2), rcolors.gd.Value)
                    Decimal.TryParse(tabstr2(3), rcolors.bd.Value)

                    Decimal.TryParse(tabstr2(4), rcolors.rmin.Value)
                    Decimal.TryParse(tabstr2(5), rcolors.rmax.Value)
                    Decimal.TryParse(tabstr2(6), rcolors.gmin.Value)
                    Decimal.TryParse(tabstr2(7), rcolors.gmax.Value)
                    Decimal.TryParse(tabstr2(8), rcolors.bmin.Value)
                    Decimal.TryParse(tabstr2(9), rcolors.bmax.Value)

                End If
                If buf = "N" Or buf = "n" Then ' couleurs externes ->echellee
                    echellee.Checked = True
                    ' Drops the leading "N;", so "N;couleur.txt" gives "couleur.txt".
                    echelle.Text = chaine.Remove(0, 2)
                End If


                Flecture.ReadLine() 'lecture de la ligne de commentaire (type fractale)
                chaine = Flecture.ReadLine
                ' M and J are case sensitive because lower-case m and j mean the reverse types,
                ' while B and U accept either case. For "B;0.5;256", tabstr(1) is "0.5" and
                ' tabstr(2) is "256".
                tabstr = chaine.Split(";")
                buf = chaine.ToCharArray()(0)
                ' Setting ftype.Text raises TextChanged, and ftype_TextChanged then resets niter
                ' and jmpval and may clear tmultiple_active. The values below must be assigned after
                ' ftype.Text, or the handler's defaults would replace them.
                niter.Enabled = False
                jmpval.Enabled = False
                If buf = "M" Then
                    ftype.Text = "Mandelbrot"
                End If
                If buf = "m" Then
                    ftype.Text = "Reverse Mandelbrot"
                    jmpval.Enabled = True
                    jmpval.Value = 1
                    ' AllowDecimalPoint accepts digits and a "." only, so a sign or an exponent
                    ' makes the parse fail.
                    Decimal.TryParse(tabstr(1), Globalization.NumberStyles.AllowDecimalPoint, englishculture, jmpval.Value)
                    niter.Enabled = True
                    niter.Value = 8
                    Integer.TryParse(tabstr(2), niter.Value)
                End If
                If buf = "J" Then
                    ftype.Text = "Julia"
                End If
                If buf = "j" Then
                    ftype.Text = "Reverse Julia"
                    jmpval.Enabled = True
                    jmpval.Value = 1
                    Decimal.TryParse(tabstr(1), Globalization.NumberStyles.AllowDecimalPoint, englishculture, jmpval.Value)
                    niter.Enabled = True
                    niter.Value = 8
                    Integer.TryParse(tabstr(2), niter.Value)
                End If
                If buf = "B" Or buf = "b" Then
                    ftype.Text = "Buddhabrot"
                    jmpval.Enabled = True
                    jmpval.Value = 1
                    Decimal.TryParse(tabstr(1), Globalization.NumberStyles.AllowDecimalPoint, englishculture, jmpval.Value)
                    niter.Enabled = True
                    niter.Value = 8
                    Integer.TryParse(tabstr(2), niter.Value)
                End If
                If buf = "U" Or buf = "u" Then
                    ftype.Text = "Buddhalia"
                    jmpval.Enabled = True
                    jmpval.Value = 1
                    Decimal.TryParse(tabstr(1), Globalization.NumberStyles.AllowDecimalPoint, englishculture, jmpval.Value)
                    niter.Enabled = True
                    niter.Value = 8
                    Integer.TryParse(tabstr(2), niter.Value)
                End If

                Flecture.ReadLine() ' lecture de la ligne de commentaire (Emplacement de sauvegarde (points_.txt))
                pointssauv.Text = Flecture.ReadLine

                Flecture.ReadLine() ' lecture de la ligne de commentaire (fsortie)
                fsortie.Text = Flecture.ReadLine()

                Flecture.ReadLine() ' lecture de la ligne de commentaire (fenêtre)
                ' Window size, x range and y range are copied as text with no numeric check;
                ' "1920;1080" fills the two window fields.
                tabstr = Flecture.ReadLine.Split(";")
                vwin_x.Text = tabstr(0)
                vwin_y.Text = tabstr(1)

                Flecture.ReadLine() ' lecture de la ligne de commentaire (fenêtre x)
                tabstr = Flecture.ReadLine.Split(";")
                xmin.Text = tabstr(0)
                xmax.Text = tabstr(1)

                Flecture.ReadLine() ' lecture de la ligne de commentaire (fenêtre y)
                tabstr = Flecture.ReadLine.Split(";")
                ymin.Text = tabstr(0)
                ymax.Text = tabstr(1)

                Flecture.ReadLine() ' lecture de la ligne de commentaire (paramètres Julia + posibilité de tracages multiples)
                ' "lia" matches Julia, Reverse Julia and Buddhalia, the types for which the writer
                ' adds a parameter line. The multiple-plot flag read earlier decides between
                ' "x;y;" and "first;last;path". For the other types the writer stops after the y
                ' range, so the ReadLine above returns Nothing at end of file and nothing more is
                ' read.
                If ftype.Text.Contains("lia") Then
                    If tmultiple_active.Checked = False Then
                        tabstr = Flecture.ReadLine.Split(";")
                        pointcalcul_x.Text = tabstr(0)
                        pointcalcul_y.Text = tabstr(1)
                    Else
                        tabstr = Flecture.ReadLine.Split(";")
                        tmultiple_debut.Text = tabstr(0)
                        tmultiple_fin.Text = tabstr(1)
                        points.Text = tabstr(2)
                    End If
                Else
                    tmultiple_active.Checked = False
                End If
                ' A direct call applies the enabled states even when no assignment above changed
                ' Checked and so raised no event.
                tmultiple_active_CheckedChanged(New Object(), New EventArgs())
            Finally
                Flecture.Close()
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Enables or disables the five multiple-plot controls as one group, so the start, end and
    ''' points file can be edited only while multiple plotting is on.
    ''' </summary>
    Private Sub tmultiple_active_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmultiple_active.CheckedChanged
        If tmultiple_active.Checked = False Then
            tmultiple_debut.Enabled = False
            tmultiple_fin.Enabled = False
            points.Enabled = False
            points_browse.Enabled = False
            creer_points.Enabled = False
        Else
            tmultiple_debut.Enabled = True
            tmultiple_fin.Enabled = True
            points.Enabled = True
            points_browse.Enabled = True
            creer_points.Enabled = True
        End If


    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmultiple_debut.Enabled = False
        tmultiple_fin.Enabled = False
        points.Enabled = False
        points_browse.Enabled = False
        creer_points.Enabled = False
        ' Raises ftype_TextChanged, which sets the enabled state of the point fields and the
        ' multiple-mode checkbox for Julia.
        ftype.Text = "Julia"
        niter.Enabled = False
        jmpval.Enabled = False
        ' The default window size is the primary screen's pixel size.
        vwin_x.Text = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        vwin_y.Text = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        pointssauv.Text = "points_.txt"
        fsortie.Text = "galerie\Julia en %lf + %lfi.bmp"
        echelle.Text = "clrscle.fc"
        ' Seeds Rnd from the system timer, so calc_point gives different points on each run.
        Randomize()
    End Sub

    ''' <summary>
    ''' The checks run in order, and a later one can override an earlier one. "Reverse Mandelbrot"
    ''' contains "Mandelbrot", so it disables the point fields and turns multiple mode off, then
    ''' gets niter 8 and jmpval 1. "Buddhalia" keeps the point fields enabled, skips the Reverse
    ''' block and ends with niter 256 and jmpval 0.5.
    ''' </summary>
    Private Sub ftype_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ftype.TextChanged
        niter.Enabled = False
        jmpval.Enabled = False

        If ftype.Text.Contains("Mandelbrot") Or ftype.Text.Contains("Buddhabrot") Then

            pointcalcul_x.Enabled = False
            pointcalcul_y.Enabled = False
            tmultiple_active.Checked = False
            tmultiple_active.Enabled = False
        Else
            pointcalcul_x.Enabled = True
            pointcalcul_y.Enabled = True
            tmultiple_active.Enabled = True
        End If

        If ftype.Text.Contains("Reverse") Then
            niter.Enabled = True
            jmpval.Enabled = True
            niter.Value = 8
            jmpval.Value = 1
        End If

        If ftype.Text.Contains("Buddha") Then
            jmpval.Enabled = True
            niter.Enabled = True
            niter.Value = 256
            jmpval.Value = 0.5
        End If

    End Sub

    ''' <summary>
    ''' Writes nothing if the user cancels the niter warning in sauvegarder_config.
    ''' </summary>
    Private Sub sauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sauvegarder.Click
        Dim ouvrir As DialogResult
        SaveFileDialog.DefaultExt = "txt"
        ouvrir = SaveFileDialog.ShowDialog()
        If ouvrir = Windows.Forms.DialogResult.OK Then
            sauvegarder_config(SaveFileDialog.FileName)
        End If

    End Sub

    Private Sub reglagesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reglagesa.Click
        ' Show opens the window without blocking, so its values are read only when the config is
        ' saved.
        rcolors.Show()
        echellesa.Checked = True
    End Sub

    ''' <summary>
    ''' Returns True once the file is written, and False only when the warning is cancelled. The
    ''' reader takes exactly one value line each for the colour scale and the fractal type. Exactly
    ''' one colour option must therefore be checked, and ftype must equal one of the six names, or
    ''' every later line would be read as the wrong field.
    ''' </summary>
    Private Function sauvegarder_config(ByVal fichier As String) As Boolean

        Dim msgb As MsgBoxResult

        ' Choosing Cancel returns False before the file is opened, so an existing file at this path
        ' is left as it was and lancer_Click starts no renderer.
        If ftype.Text.Contains("Reverse") AndAlso niter.Value > 8 Then
            msgb = MsgBox("Warning: niter is very high for a reverse fractal. This may cause your computer to crash. Continue?", MsgBoxStyle.OkCancel, "niter is too high")
            If msgb <> MsgBoxResult.Ok Then
                Return False
            End If
        End If

        FileOpen(1, fichier, OpenMode.Output)
        PrintLine(1, "Plein Ecran O/N?")
        If pleinecran.Checked = True Then
            PrintLine(1, "O")
        Else
            PrintLine(1, "N")
        End If
        PrintLine(1, "Multiples fractales O/N?")
        If tmultiple_active.Checked = True Then
            PrintLine(1, "O")
        Else
            PrintLine(1, "N")
        End If

        PrintLine(1, "Echelle de couleur? G-I/H/E/N/C (I = inversé, si échelle externe, mettre N;[nom_fichier]. Ex. N;couleur.txt E:voir plus loin C:Bud et Reverse)")
        If echellebn.Checked = True Then
            PrintLine(1, "G")
        End If
        If echellenb.Checked = True Then
            PrintLine(1, "I")
        End If
        If echelleh.Checked = True Then
            PrintLine(1, "H")
        End If
        If echellee.Checked Then
            PrintLine(1, "N;" + echelle.Text)
        End If
        If echellec.Checked Then
            PrintLine(1, "C")
        End If
        If echellesa.Checked Then
            ' The values are formatted with the current culture and no comma replacement, so they
            ' match the current-culture parse in charger_Click on the same locale.
            PrintLine(1, "E;" + rcolors.rd.Value.ToString + ";" + rcolors.gd.Value.ToString + ";" + rcolors.bd.Value.ToString + ";" + _
                      rcolors.rmin.Value.ToString + ";" + rcolors.rmax.Value.ToString + ";" + rcolors.gmin.Value.ToString + ";" + rcolors.gmax.Value.ToString + ";" + _
                      rcolors.bmin.Value.ToString + ";" + rcolors.bmax.Value.ToString)
        End If

        ' fractale M,J,m,j,B,U
        PrintLine(1, "Type de fractale (M=Mandelbrot, J=Julia, m=Reverse Mandelbrot, j=ReverseJulia, B=Buddhabrot, U=Buddhalia")
        If ftype.Text = "Mandelbrot" Then
            PrintLine(1, "M")
        End If
        If ftype.Text = "Julia" Then
            PrintLine(1, "J")
        End If
        If ftype.Text = "Reverse Mandelbrot" Then
            ' Under a comma locale jmpval 0.5 prints "0,5", which is written as "0.5" so the
            ' English-culture parse in charger_Click reads it.
            PrintLine(1, "m;" + jmpval.Value.ToString.Replace(",", ".") + ";" + niter.Value.ToString)
        End If
        If ftype.Text = "Reverse Julia" Then
            PrintLine(1, "j;" + jmpval.Value.ToString.Replace(",", ".") + ";" + niter.Value.ToString)
        End If
        If ftype.Text = "Buddhabrot" Then
            PrintLine(1, "B;" + jmpval.Value.ToString.Replace(",", ".") + ";" + niter.Value.ToString)
        End If
        If ftype.Text = "Buddhalia" Then
            PrintLine(1, "U;" + jmpval.Value.ToString.Replace(",", ".") + ";" + niter.Value.ToString)
        End If

        ' Donnees globales
        PrintLine(1, "Emplacement de sauvegarde des points (touche [s] pour sauvegarder)")
        PrintLine(1, pointssauv.Text)
        PrintLine(1, "Nom du fichier de sortie contenant deux %lf si julia")
        PrintLine(1, fsortie.Text)
        PrintLine(1, "Taille de la fenêtre x;y ?")
        PrintLine(1, vwin_x.Text + ";" + vwin_y.Text)
        PrintLine(1, "fenêtre x")
        ' Only the separator is changed, so "-2,5" is written as "-2.5" and non-numeric text
        ' passes through unchanged.
        PrintLine(1, xmin.Text.Replace(",", ".") + ";" + xmax.Text.Replace(",", "."))
        PrintLine(1, "fenêtre y")
        PrintLine(1, ymin.Text.Replace(",", ".") + ";" + ymax.Text.Replace(",", "."))

        ' Parametres
        If (ftype.Text.Contains("Julia") Or ftype.Text.Contains("Buddhalia")) And tmultiple_active.Checked = False Then
            PrintLine(1, "Paramètres")
            PrintLine(1, pointcalcul_x.Text + ";" + pointcalcul_y.Text + ";")
        End If
        If tmultiple_active.Checked = True Then
            PrintLine(1, "Paramètres de tracé multiple : 1er tracé; dernier tracé; chemin du fichier (ssi tracé multiple)")
            PrintLine(1, tmultiple_debut.Text + ";" + tmultiple_fin.Text + ";" + points.Text)
        End If

        ' Closing releases file number 1 for the next FileOpen(1, ...) in this form.
        FileClose(1)
        Return True
    End Function

    Private Sub lancer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lancer.Click
        ' The config goes to a fixed name inside the fractor folder, which is also the renderer's
        ' working directory. finexec_fractor copies clrscle.fc out of that same folder.
        If Not sauvegarder_config(Application.StartupPath + "\fractor\donnees.txt") Then Exit Sub
        fp.StartInfo.WorkingDirectory = Path.Combine(Application.StartupPath, "fractor")
        fp.StartInfo.FileName = Path.Combine(Application.StartupPath, "fractor", "fractor2d.exe")
        fp.Start()
    End Sub

    Private Sub commandes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandes.Click
        MsgBox("Fractor commands:" + Chr(13) + "z/u : zoom/unzoom" + Chr(13) + "a/d : increase/reduce the zoom factor" + Chr(13) + "s : save the coordinates of the mouse cursor (in order to draw a Julia with these parameters)" + Chr(13) + "Home : exit", , "Keys")
    End Sub

    ''' <summary>
    ''' Puts a random point into the Julia parameter fields, turns multiple plotting off and then
    ''' launches with the current fractal type. The point reaches the file only when that type is
    ''' Julia, Reverse Julia or Buddhalia.
    ''' </summary>
    Private Sub rapide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rapide.Click
        Dim p() As Double
        p = calc_point()
        pointcalcul_x.Text = n2s(p(0))
        pointcalcul_y.Text = n2s(p(1))
        tmultiple_active.Checked = False

        lancer_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rejection sampling: draws c uniformly from [-1.75, 1.75) in both axes and iterates z to z² +
    ''' c starting at z = c. It keeps c only if the escape test first passes at n from 201 to 254. A
    ''' point that never escapes leaves the For loop with n = 256 and is redrawn, as is one escaping
    ''' at 255. For c = 0.5 the squared modulus runs 0.5625, 1.1289, 2.653, so it escapes at n = 2
    ''' and is rejected. The Do loop has no attempt limit.
    ''' </summary>
    Private Function calc_point() As Double()
        Dim x, y, xtmp, ytmp As Double
        Dim n As Integer
        Dim p(1) As Double

        Do ' step 1: generate the point
            x = Rnd() * 3.5 - 1.75
            y = Rnd() * 3.5 - 1.75

            'step 2: iterate the Mandelbrot sequence from the point
            xtmp = x
            ytmp = y
            For n = 0 To 255
                ' Keeps the old real part, because the imaginary update needs it after xtmp has
                ' been overwritten.
                Dim xprev As Double = xtmp
                xtmp = xtmp * xtmp - ytmp * ytmp + x
                ytmp = 2.0 * xprev * ytmp + y
                ' The squared modulus is compared with 2.0, so the escape radius is √2.
                If (xtmp * xtmp + ytmp * ytmp > 2.0) Then Exit For
            Next
            'step 3: check if it fits the criteria     <-->     (Nmin < n < Nmax)
        Loop Until n > 200 And n < 255 '<----------------------adjust here


        p(0) = x
        p(1) = y

        Return p  'step 4: return the point's coordinates

    End Function

    ''' <summary>
    ''' Runs when fp exits, and only for the HSL and semi-random scales, which are the ones offered
    ''' for saving. The copy overwrites any existing file at the chosen path.
    ''' </summary>
    Private Sub finexec_fractor(ByVal sender As Object, ByVal e As System.EventArgs) Handles fp.Exited 'random or semi-random colorscale
        Dim rep As MsgBoxResult
        Dim ouvrir As DialogResult

        If echelleh.Checked Or echellesa.Checked Then
            rep = MsgBox("Do you want to save the colorscale?", MsgBoxStyle.YesNo, "Save the colorscale")
            If rep = MsgBoxResult.Yes Then
                SaveFileDialog.DefaultExt = "fc"
                ouvrir = SaveFileDialog.ShowDialog()
                If ouvrir = Windows.Forms.DialogResult.OK Then
                    File.Copy(Application.StartupPath + "\fractor\clrscle.fc", SaveFileDialog.FileName, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' ToString uses the current culture, so under a comma locale 0.3125 gives "0,3125", and
    ''' replacing that comma gives "0.3125". Default Double formatting adds no group separators, so
    ''' at most one comma is present.
    ''' </summary>
    Private Function n2s(ByVal n As Double) As String    'converts a rational to a string (whatever the language settings)
        Dim resultat As String
        Dim pos As Integer

        resultat = n.ToString
        pos = resultat.IndexOf(",")
        If pos >= 0 Then
            resultat = resultat.Remove(pos, 1)
            resultat = resultat.Insert(pos, ".")
        End If

        Return resultat
    End Function

End Class
