' Stand-in for fractor2d.exe, the Fractor renderer, which is another program and is not rebuilt
' here. It reads donnees.txt from its working directory, in the order that sauvegarder_config
' writes it, prints one line naming what it was asked to draw, writes clrscle.fc for the random
' (H) and semi-random (E) colour scales, and exits 0. It draws nothing.
Imports System.IO

Module Program
    Const ncolors As Integer = 256

    Sub Main()
        ' Each value line follows its comment line: 1 fullscreen, 3 multiple mode, 5 colour scale,
        ' 7 type, 9 points file, 11 output file, 13 window, 15 x zone, 17 y zone, 19 parameters.
        Dim lignes() As String = File.ReadAllLines("donnees.txt", Text.Encoding.Default)
        Dim echelle() As String = lignes(5).Split(";"c)
        Dim dessin As String = "Drawing " & lignes(7).Split(";"c)(0) & " in a " & lignes(13).Replace(";", "x") & _
            " window over x " & lignes(15).Replace(";", "..") & ", y " & lignes(17).Replace(";", "..")
        If lignes.Length > 19 Then
            Dim p() As String = lignes(19).Split(";"c)
            If lignes(3) = "O" Then
                dessin &= ", draws " & p(0) & " to " & p(1) & " of " & p(2)
            Else
                dessin &= ", at the point " & p(0) & " + " & p(1) & "i"
            End If
        End If
        Console.WriteLine(dessin)

        Dim hasard As New Random()
        Dim couleurs As New List(Of String)
        Select Case echelle(0).ToUpperInvariant()
            Case "H"
                For i As Integer = 1 To ncolors
                    couleurs.Add(hasard.Next(256) & ";" & hasard.Next(256) & ";" & hasard.Next(256))
                Next
            Case "E"
                ' E;rd;gd;bd;rmin;rmax;gmin;gmax;bmin;bmax: the start colour, then a pitch range a channel.
                Dim c() As Integer = {CInt(echelle(1)), CInt(echelle(2)), CInt(echelle(3))}
                For i As Integer = 1 To ncolors
                    couleurs.Add(c(0) & ";" & c(1) & ";" & c(2))
                    For k As Integer = 0 To 2
                        Dim pas As Integer = hasard.Next(CInt(echelle(4 + 2 * k)), CInt(echelle(5 + 2 * k)) + 1)
                        c(k) = Math.Max(0, Math.Min(255, c(k) + pas))
                    Next
                Next
        End Select
        If couleurs.Count > 0 Then File.WriteAllLines("clrscle.fc", couleurs)
    End Sub
End Module
