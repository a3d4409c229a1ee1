' Builds rows of the chord table VCL from the voicing patterns in PVCL, using the note grids
' allstencil and vcf and one key record read from keymarkers1.swc. Each pattern is tried at every
' vertical position y from 0 to 15 that keeps its highest offset below 17. A row is appended only
' when every row of allstencil the pattern uses holds a non-blank note there. Each appended row is
' filled with degrees, tones, heights, line positions, the raw note stack and an abbreviated chord
' name. PVCL, peevclist, allstencil, vcf and vclist must be set before the call, and vclist is
' left pointing one past the last row written.
Imports System


Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text


Partial Public Class SROptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends voicings to VCL starting at index vclist and advances vclist. Each row stores the
    ''' name in column 0, degrees in columns 1–6, tones in 7–12, heights in 20–25, line positions in
    ''' 28–33, ledger values in 26–27, extremes in 34–35, second degree characters in 36–41, raw
    ''' notes in 43–48, end notes in 49–50 and the short name in 51.
    ''' </summary>
    Private Sub chordarray()
        Dim tempstore, A As String
        Dim alpha3name As String
        Dim A1, B1, D1, E1, F1, G1 As String
        Dim fndok As Boolean
        Dim Adegree, Bdegree, Cdegree, Ddegree, Edegree, Fdegree, dogsbody As String
        Dim enharm As String
        Dim h, x, y, z As Integer
        Dim bunky As Boolean
        Dim nstack(,) As String
        Dim firstime As String
        ' One record of the key file: field 0 is compared with the key box text, and fields 1 to 7
        ' are compared with each computed degree.
        Dim bundlefdg(7) As String
        Dim bndx, prevvclist As Integer
        Dim kk, t As Integer
        Dim higherX As Integer

        dogsbody = ""
        tempstore = ""
        alpha3name = ""
        A = ""
        D1 = "" : E1 = "" : B1 = "" : A1 = "" : G1 = "" : F1 = ""
        Adegree = ""
        firstime = ""
        ReDim nstack(5, 0)
        ' fndok gates the file reads below as well as marking degree matches later, so it must
        ' start False.
        fndok = False

        ' read all the degrees and note stacks of each chord into an array
        FileOpen(1, Fappdata & "\data\keymarkers1.swc", OpenMode.Input)

        ' Reads up to 22 records of 8 fields. Input runs only while fndok is False, so once field
        ' 0 matches keybox.Text no further fields are read and bundlefdg keeps that record. With
        ' no match, it keeps the 22nd record.
        For h = 0 To 21
            For t = 0 To 7
                If fndok = False Then Input(1, bundlefdg(t))
            Next

            If bundlefdg(0) = My.Forms.SRWindow.keybox.Text Then
                fndok = True
            End If
        Next
        FileClose(1)

        ' peevclist is the last PVCL index; -1 means there are no patterns, so VCL and vclist stay
        ' unchanged.
        If peevclist = -1 Then ' now read in chords and write the vcl(#,#^)() array
            Exit Sub
        End If

        For h = 0 To peevclist

            For y = 0 To 15 ' always 16 Y for tet
                ' higherX is the largest of the offsets in the even columns 2 to 16. For example,
                ' a largest offset of 5 lets y run 0 to 11, since 5 + 11 = 16 < 17, and rejects y
                ' from 12 upward.
                higherX = Val(PVCL(h, 2))
                For x = 2 To 16 Step 2
                    If higherX < Val(PVCL(h, x)) Then
                        higherX = Val(PVCL(h, x))
                    End If
                Next

                ' is a tetrachord (<17 staves between window lower top and upper bottom
                If higherX + y < 17 Then
                    ' bunky stays True only if no used cell is a blank " ". nstack is cleared so
                    ' that rows marked "X" stay empty and are skipped by the empty checks below.
                    bunky = True
                    For z = 0 To 5
                        nstack(z, 0) = ""
                    Next

                    ' Each allstencil row pairs a degree column with the offset column after it:
                    ' row 5 uses 3/4, row 4 uses 5/6, and so on down to row 0 with 13/14. Every
                    ' cell read is at y plus that offset.
                    If PVCL(h, 3) <> "X" Then
                        If allstencil(5, y + Val(PVCL(h, 4))) = " " Then bunky = False
                        nstack(5, 0) = allstencil(5, y + Val(PVCL(h, 4)))
                    End If
                    If PVCL(h, 5) <> "X" Then
                        If allstencil(4, y + Val(PVCL(h, 6))) = " " Then bunky = False
                        nstack(4, 0) = allstencil(4, y + Val(PVCL(h, 6)))
                    End If
                    If PVCL(h, 7) <> "X" Then
                        If allstencil(3, y + Val(PVCL(h, 8))) = " " Then bunky = False
                        nstack(3, 0) = allstencil(3, y + Val(PVCL(h, 8)))
                    End If
                    If PVCL(h, 9) <> "X" Then
                        If allstencil(2, y + Val(PVCL(h, 10))) = " " Then bunky = False
                        nstack(2, 0) = allstencil(2, y + Val(PVCL(h, 10)))
                    End If
                    If PVCL(h, 11) <> "X" Then
                        If allstencil(1, y + Val(PVCL(h, 12))) = " " Then bunky = False
                        nstack(1, 0) = allstencil(1, y + Val(PVCL(h, 12)))
                    End If
                    If PVCL(h, 13) <> "X" Then
                        If allstencil(0, y + Val(PVCL(h, 14))) = " " Then bunky = False
                        nstack(0, 0) = allstencil(0, y + Val(PVCL(h, 14)))
                    End If

                    If bunky = True Then
                        ' Saved so that the check further down can tell whether this voicing
                        ' actually wrote a row.
                        prevvclist = vclist
                        fndok = False
                        ' just do E here as its more typical
                        If PVCL(h, 1) = "E" Then
                            ' The root is read from the vcf row named in PVCL column 1 (E=5, A=4,
                            ' D=3, G=2, B=1, HE=0) at y plus the column 2 offset. The digits 0 to
                            ' 3 are then stripped, so a value such as "F#2" becomes "F#", while
                            ' digits 4 and above stay.
                            tempstore = vcf(5, y + Val(PVCL(h, 2)))
                            firstime = tempstore
                            If tempstore <> "" Then
                                tempstore = tempstore.Replace(0, "")
                                tempstore = tempstore.Replace(1, "")
                                tempstore = tempstore.Replace(2, "")
                                tempstore = tempstore.Replace(3, "")
                            End If
                            VCL(vclist, 0) = tempstore & PVCL(h, 0) '<--- oct alpha keyname of the chord (some chord degrees will change depending on key of piece)
                            ' With an empty pattern name, the row is written at vclist but not
                            ' kept, and the next write overwrites it.
                            If PVCL(h, 0) <> "" Then vclist = vclist + 1 '<--- so only increment if a valid chord with a name.
                        End If
                        If PVCL(h, 1) = "A" Then
                            tempstore = vcf(4, y + Val(PVCL(h, 2)))
                            firstime = tempstore
                            If tempstore <> "" Then
                                tempstore = tempstore.Replace(0, "")
                                tempstore = tempstore.Replace(1, "")
                                tempstore = tempstore.Replace(2, "")
                                tempstore = tempstore.Replace(3, "")
                            End If
                            VCL(vclist, 0) = tempstore & PVCL(h, 0)
                            If PVCL(h, 0) <> "" Then vclist = vclist + 1
                        End If
                        If PVCL(h, 1) = "D" Then
                            tempstore = vcf(3, y + Val(PVCL(h, 2)))
                            firstime = tempstore
                            If tempstore <> "" Then
                                tempstore = tempstore.Replace(0, "")
                                tempstore = tempstore.Replace(1, "")
                                tempstore = tempstore.Replace(2, "")
                                tempstore = tempstore.Replace(3, "")
                            End If
                            VCL(vclist, 0) = tempstore & PVCL(h, 0)
                            If PVCL(h, 0) <> "" Then vclist = vclist + 1
                        End If
                        If PVCL(h, 1) = "G" Then
                            tempstore = vcf(2, y + Val(PVCL(h, 2)))
                            firstime = tempstore
                            If tempstore <> "" Then
                                tempstore = tempstore.Replace(0, "")
                                tempstore = tempstore.Replace(1, "")
                                tempstore = tempstore.Replace(2, "")
                                tempstore = tempstore.Replace(3, "")
                            End If
                            VCL(vclist, 0) = tempstore & PVCL(h, 0)
                            If PVCL(h, 0) <> "" Then vclist = vclist + 1
                        End If
                        If PVCL(h, 1) = "B" Then
                            tempstore = vcf(1, y + Val(PVCL(h, 2)))
                            firstime = tempstore
                            If tempstore <> "" Then
                                tempstore = tempstore.Replace(0, "")
                                tempstore = tempstore.Replace(1, "")
                                tempstore = tempstore.Replace(2, "")
                                tempstore = tempstore.Replace(3, "")
                            End If
                            VCL(vclist, 0) = tempstore & PVCL(h, 0)
                            If PVCL(h, 0) <> "" Then vclist = vclist + 1
                        End If
                        If PVCL(h, 1) = "HE" Then
                            tempstore = vcf(0, y + Val(PVCL(h, 2)))
                            firstime = tempstore
                            If tempstore <> "" Then
                                tempstore = tempstore.Replace(0, "")
                                tempstore = tempstore.Replace(1, "")
                                tempstore = tempstore.Replace(2, "")
                                tempstore = tempstore.Replace(3, "")
                            End If
                            VCL(vclist, 0) = tempstore & PVCL(h, 0)
                            ' Unlike the other five roots, HE advances vclist even when the
                            ' pattern name is empty.
                            vclist = vclist + 1
                        End If
                        ' enharm is "N" when the box is checked and "Y" otherwise, and is passed
                        ' to every Chord_degree call below.
                        If ChordenharmonicCB.Checked = True Then enharm = "N"
                        If ChordenharmonicCB.Checked = False Then enharm = "Y"

                        ' Only fills the row written for this voicing, which also keeps the
                        ' index vclist - 1 from becoming -1.
                        If vclist > prevvclist Then
                            ' Vcl(vclist-1,1) etc will contain the degrees in pairs of four
                            ' Vcl(vclist-1,7) etc will contain the note stacks in pairs of four
                            Adegree = PVCL(h, 3)
                            ' "R" is mapped to "1" before Chord_degree is called. A degree of "X"
                            ' skips both of its columns, so they keep whatever that VCL row held
                            ' before.
                            If Adegree = "R" Then Adegree = "1"
                            If Adegree <> "X" Then
                                VCL(vclist - 1, 1) = Chord_degree(tempstore, Adegree, enharm)
                                ' Degree column 1 and tone column 7 come from nstack(5, 0). Each
                                ' later block moves one column right and one nstack index down.
                                VCL(vclist - 1, 7) = notetone(nstack(5, 0))
                                ' fndok becomes True when this degree equals one of fields 1 to 7
                                ' of the key record. It is reset for each degree, so after all six
                                ' blocks it reflects only the last non-"X" degree.
                                fndok = False
                                For bndx = 1 To 7
                                    If VCL(vclist - 1, 1) = bundlefdg(bndx) Then
                                        fndok = True
                                    End If
                                Next
                            End If

                            Bdegree = PVCL(h, 5)
                            If Bdegree = "R" Then Bdegree = "1"
                            If Bdegree <> "X" Then
                                VCL(vclist - 1, 2) = Chord_degree(tempstore, Bdegree, enharm)
                                VCL(vclist - 1, 8) = notetone(nstack(4, 0))
                                fndok = False
                                For bndx = 1 To 7
                                    If VCL(vclist - 1, 2) = bundlefdg(bndx) Then
                                        fndok = True
                                    End If
                                Next

                            End If

                            Cdegree = PVCL(h, 7)
                            If Cdegree = "R" Then Cdegree = "1"
                            If Cdegree <> "X" Then
                                VCL(vclist - 1, 3) = Chord_degree(tempstore, Cdegree, enharm)
                                VCL(vclist - 1, 9) = notetone(nstack(3, 0))
                                fndok = False
                                For bndx = 1 To 7
                                    If VCL(vclist - 1, 3) = bundlefdg(bndx) Then
                                        fndok = True
                                    End If
                                Next

                            End If

                            Ddegree = PVCL(h, 9)
                            If Ddegree = "R" Then Ddegree = "1"
                            If Ddegree <> "X" Then
                                VCL(vclist - 1, 4) = Chord_degree(tempstore, Ddegree, enharm)
                                VCL(vclist - 1, 10) = notetone(nstack(2, 0))
                                fndok = False
                                For bndx = 1 To 7
                                    If VCL(vclist - 1, 4) = bundlefdg(bndx) Then
                                        fndok = True
                                    End If
                                Next

                            End If

                            Edegree = PVCL(h, 11)
                            If Edegree = "R" Then Edegree = "1"
                            If Edegree <> "X" Then
                                VCL(vclist - 1, 5) = Chord_degree(tempstore, Edegree, enharm)
                                VCL(vclist - 1, 11) = notetone(nstack(1, 0))
                                fndok = False
                                For bndx = 1 To 7
                                    If VCL(vclist - 1, 5) = bundlefdg(bndx) Then
                                        fndok = True
                                    End If
                                Next

                            End If

                            Fdegree = PVCL(h, 13)
                            If Fdegree = "R" Then Fdegree = "1"
                            If Fdegree <> "X" Then
                                VCL(vclist - 1, 6) = Chord_degree(tempstore, Fdegree, enharm)
                                VCL(vclist - 1, 12) = notetone(nstack(0, 0))
                                fndok = False
                                For bndx = 1 To 7
                                    If VCL(vclist - 1, 6) = bundlefdg(bndx) Then
                                        fndok = True
                                    End If
                                Next
                            End If

                            ' the following array are in window staff lines native pixels ( 25 is top line of lower staff 30 is bottom).
                            If nstack(5, 0) <> "" Then VCL(vclist - 1, 20) = noteheight(nstack(5, 0))
                            ' Columns 20 to 25 take heights for nstack(5, 0) down to nstack(0, 0)
                            ' in the same order, and each is set only when that note exists.
                            If nstack(4, 0) <> "" Then VCL(vclist - 1, 21) = noteheight(nstack(4, 0))
                            If nstack(3, 0) <> "" Then VCL(vclist - 1, 22) = noteheight(nstack(3, 0))
                            If nstack(2, 0) <> "" Then VCL(vclist - 1, 23) = noteheight(nstack(2, 0))
                            If nstack(1, 0) <> "" Then VCL(vclist - 1, 24) = noteheight(nstack(1, 0))
                            If nstack(0, 0) <> "" Then VCL(vclist - 1, 25) = noteheight(nstack(0, 0))

                            ' The raw notes go into columns 43 to 48 in the same order as heights
                            ' 20 to 25. The t + 23 step further down depends on this alignment.
                            VCL(vclist - 1, 43) = nstack(5, 0)
                            VCL(vclist - 1, 44) = nstack(4, 0)
                            VCL(vclist - 1, 45) = nstack(3, 0)
                            VCL(vclist - 1, 46) = nstack(2, 0)
                            VCL(vclist - 1, 47) = nstack(1, 0)
                            VCL(vclist - 1, 48) = nstack(0, 0)

                            ' the following array are in ledger lines from window center line "L" or "U"
                            If nstack(5, 0) <> "" Then VCL(vclist - 1, 28) = noteonline(nstack(5, 0))
                            ' Columns 28 to 33 follow the same nstack order as 20 to 25, and an
                            ' empty note leaves its column unset.
                            If nstack(4, 0) <> "" Then VCL(vclist - 1, 29) = noteonline(nstack(4, 0))
                            If nstack(3, 0) <> "" Then VCL(vclist - 1, 30) = noteonline(nstack(3, 0))
                            If nstack(2, 0) <> "" Then VCL(vclist - 1, 31) = noteonline(nstack(2, 0))
                            If nstack(1, 0) <> "" Then VCL(vclist - 1, 32) = noteonline(nstack(1, 0))
                            If nstack(0, 0) <> "" Then VCL(vclist - 1, 33) = noteonline(nstack(0, 0))

                            ' get lowest in window
                            For t = 25 To 20 Step -1 ' zeros are all high!
                                kk = 1000
                                firstime = Val(VCL(vclist - 1, t))
                                If firstime <> 0 And firstime < kk Then kk = firstime
                            Next
                            ' If kk still holds the 1000 sentinel, or the 0 sentinel in the next
                            ' block, 0 is stored. Columns 35 and 34 are assigned again further
                            ' down from the first and last non-empty notes.
                            If kk = 1000 Then
                                VCL(vclist - 1, 35) = 0
                            Else
                                VCL(vclist - 1, 35) = kk
                            End If
                            ' get highest
                            For t = 20 To 25
                                kk = 0
                                firstime = Val(VCL(vclist - 1, t))
                                If firstime <> 0 And firstime > kk Then kk = firstime
                            Next
                            If kk = 0 Then
                                VCL(vclist - 1, 34) = 0
                            Else
                                VCL(vclist - 1, 34) = kk
                            End If

                            ' Heights 20 to 25 are rebuilt from the stored notes in 43 to 48,
                            ' where t + 23 maps 20 to 43 and 25 to 48.
                            For t = 20 To 25
                                If VCL(vclist - 1, t + 23) <> "" Then VCL(vclist - 1, t) = noteheight(VCL(vclist - 1, t + 23))
                            Next

                            dogsbody = ""

                            ' get lowest in window
                            For t = 43 To 48
                                ' The forward scan finds the first non-empty entry starting from
                                ' column 43, which holds nstack(5, 0). That note sets column 49,
                                ' ledger value 26 and height 35. If every entry is empty, an empty
                                ' string is passed to noteledger and noteheight.
                                If VCL(vclist - 1, t) <> "" And dogsbody = "" Then dogsbody = VCL(vclist - 1, t)
                            Next
                            VCL(vclist - 1, 49) = dogsbody
                            VCL(vclist - 1, 26) = noteledger(dogsbody)
                            VCL(vclist - 1, 35) = noteheight(dogsbody)
                            ' get highest in window
                            dogsbody = ""
                            ' The backward scan from column 48 takes the last non-empty note for
                            ' column 50, ledger value 27 and height 34.
                            For t = 48 To 43 Step -1
                                If VCL(vclist - 1, t) <> "" And dogsbody = "" Then dogsbody = VCL(vclist - 1, t)
                            Next
                            VCL(vclist - 1, 50) = dogsbody
                            VCL(vclist - 1, 27) = noteledger(dogsbody)
                            VCL(vclist - 1, 34) = noteheight(dogsbody)

                            ' now just citing but need lengths to correlate
                            For t = 1 To 6
                                ' Only a two-character degree gets its second character copied to
                                ' columns 36 to 41. For example, "b7" in column 6 puts "7" in
                                ' column 41, while one-character degrees leave those columns
                                ' untouched.
                                If Len(VCL(vclist - 1, t)) = 2 Then
                                    VCL(vclist - 1, t + 35) = Mid(VCL(vclist - 1, t), 2, 1)
                                End If
                            Next

                            ' Column 51 is a compact form of the chord name. Replace is
                            ' case-sensitive, and the order matters: "Maj" must go before "Ma", or
                            ' "Maj7" would become "Mj7".
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 0)
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("MAJOR", "")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("Major", "")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("major", "")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("Maj", "M")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("Ma", "M")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("MAJ", "M")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("maj", "M")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("MA", "M")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("Minor", "-")
                            ' "mi" and "dim" are handled before the bare "m". Otherwise "Cmi7"
                            ' would become "C-i7" and "dim" would become "di-".
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("mi", "-")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("dim", "Q")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("m", "-")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("13", "Z")
                            ' The combined alterations are replaced before "9" and "#5" are
                            ' handled alone. Otherwise "#5#9" would split into "KU#X".
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("#5#9", "c")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("b5#9", "d")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("#5b9", "e")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("b5b9", "f")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("9", "X")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("6", "V")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("11", "Y")
                            ' For example, "Cmi7b5" becomes "C-7b5" after the "mi" step, then
                            ' "C-7LU" at this final stage. "Cmaj7#5" becomes "CM7KU".
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("#5", "KU")
                            VCL(vclist - 1, 51) = VCL(vclist - 1, 51).Replace("b5", "LU")

                        End If
                    End If


                End If
            Next
        Next


    End Sub


End Class
