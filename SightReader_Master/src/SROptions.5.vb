' Builds the fretboard note grid for the options form. It clears VCL, then fills any empty vcf
' cell with a note name read from a sharps or flats data file, chosen by the key shown in Keyshow.
' Next it marks each of 12 frets on 6 strings as occupied when the matching fretarray picture box
' holds an image. Occupied cells get their vcf note in allstencil, and each row is appended to one
' of six Tester list boxes. vcf must be filled before allstencil copies from it, and chordarray
' runs last.
Imports System.BitConverter
Imports System.io.File
Imports System.io.Directory
Imports System.io.Path
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Color
Imports System.Math
Imports System.Drawing.CharacterRange
Imports System.Drawing.ColorConverter
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Drawing2D
Imports System.Convert
Imports System.Threading.Thread
Imports NAudio.Wave

Partial Public Class SROptions
    Inherits System.Windows.Forms.Form


    Private Sub stencil()
        Dim keytital As String = ""
        Dim r As Integer
        Dim c As Integer
        Dim usesharpskey As Boolean
        Dim startup As Integer
        Dim keystart As String
        ' Blanks every VCL cell in rows 0 to 500 and columns 0 to 48.
        For r = 0 To 500
            For c = 0 To 48
                VCL(r, c) = ""
            Next
        Next
        Dim vcff(0 To 5, 0 To 15) As String
        For r = 0 To 5
            For c = 0 To 15
                vcff(r, c) = vcf(r, c)
            Next
        Next
        usesharpskey = False
        ' Only these Keyshow values select the sharps file; any other text, including F or flat
        ' names, falls through to the flats file.
        If Keyshow.Text = "D" Then usesharpskey = True
        If Keyshow.Text = "E" Then usesharpskey = True
        If Keyshow.Text = "G" Then usesharpskey = True
        If Keyshow.Text = "A" Then usesharpskey = True
        If Keyshow.Text = "B" Then usesharpskey = True
        If Keyshow.Text = "C#" Then usesharpskey = True
        If Keyshow.Text = "F#" Then usesharpskey = True
        If Keyshow.Text = "D#" Then usesharpskey = True
        If Keyshow.Text = "E#" Then usesharpskey = True
        If Keyshow.Text = "G#" Then usesharpskey = True
        If Keyshow.Text = "A#" Then usesharpskey = True
        If Keyshow.Text = "B#" Then usesharpskey = True
        If usesharpskey = True Then
            ' Values are read in order, with r outer and c inner, 96 in all. Input runs for every
            ' cell, even one already filled, so the file position stays in step with (r, c); only
            ' empty vcf cells take the value read.
            FileOpen(1, Fappdata & "\data\allnotessharps.swc", OpenMode.Input)
            For r = 0 To 5
                For c = 0 To 15
                    Input(1, keytital)
                    If vcf(r, c) = "" Then
                        vcf(r, c) = keytital
                    End If
                Next c
            Next r
            FileClose(1)
        Else
            FileOpen(1, Fappdata & "\data\allnotesflats.swc", OpenMode.Input)
            For r = 0 To 5
                For c = 0 To 15
                    Input(1, keytital)
                    If vcf(r, c) = "" Then
                        vcf(r, c) = keytital
                    End If
                Next c
            Next r
            FileClose(1)
        End If

        keystart = (SRWindow.keybox.Text)
        If keystart = "C" Then startup = 8
        If keystart = "G" Then startup = 3
        If keystart = "D" Then startup = 10
        If keystart = "A" Then startup = 5
        If keystart = "E" Then startup = 0
        If keystart = "B" Then startup = 7
        If keystart = "F#" Then startup = 2
        If keystart = "C#" Then startup = 9
        If keystart = "F" Then startup = 1
        If keystart = "Bb" Then startup = 6
        If keystart = "Eb" Then startup = 11
        If keystart = "Ab" Then startup = 4
        If keystart = "Db" Then startup = 9
        If keystart = "Gb" Then startup = 2
        If keystart = "Cb" Then startup = 7

        ''''''''''''''' ' here u put the stencil to go through the 2 arrays

        vclist = 0
        ' Every cell starts as X and is downgraded to 0 below.
        For c = 0 To 11
            stencilgraft(5, c) = "X"
            stencilgraft(4, c) = "X"
            stencilgraft(3, c) = "X"
            stencilgraft(2, c) = "X"
            stencilgraft(1, c) = "X"
            stencilgraft(0, c) = "X"
        Next

        ' fretarray steps 16 per string and is mapped in reverse, so row 5 uses indices 0 to 11
        ' and row 0 uses 80 to 91. For example, c = 3 in row 2 checks fretarray(51).
        For c = 0 To 11
            If fretarray(c).Image Is Nothing Then stencilgraft(5, c) = "0"
            If fretarray(c + 16).Image Is Nothing Then stencilgraft(4, c) = "0"
            If fretarray(c + 32).Image Is Nothing Then stencilgraft(3, c) = "0"
            If fretarray(c + 48).Image Is Nothing Then stencilgraft(2, c) = "0"
            If fretarray(c + 64).Image Is Nothing Then stencilgraft(1, c) = "0"
            If fretarray(c + 80).Image Is Nothing Then stencilgraft(0, c) = "0"
        Next

        ' Columns 12 to 17 are cleared here but never filled below, so they keep a single space.
        For r = 0 To 5
            For c = 0 To 17
                allstencil(r, c) = " "
            Next
        Next

        ' For example, if fretarray(3) has an image, allstencil(5, 3) becomes vcf(5, 3).
        For r = 0 To 5
            For c = 0 To 11
                If stencilgraft(r, c) = "X" Then
                    allstencil(r, c) = vcf(r, c)
                End If
                If stencilgraft(r, c) = "0" Then
                    allstencil(r, c) = " "
                End If
            Next
        Next

        ' Rows go to the list boxes in reverse, with row 5 in ListBox2 and row 0 in ListBox7.
        ' Items are appended without clearing, so each call adds 12 more to every box.
        For c = 0 To 11
            Tester.ListBox2.Items.Add(allstencil(5, c))
            Tester.ListBox3.Items.Add(allstencil(4, c))
            Tester.ListBox4.Items.Add(allstencil(3, c))
            Tester.ListBox5.Items.Add(allstencil(2, c))
            Tester.ListBox6.Items.Add(allstencil(1, c))
            Tester.ListBox7.Items.Add(allstencil(0, c))
        Next


        ' vclist was zeroed just above; chordarray runs only when peevclist is 0 or more.
        If peevclist > -1 Then
            chordarray()

        End If


    End Sub






End Class
