' Derives a written refractive diagnosis and a matching code label for each eye from the sphere,
' cylinder and axis text boxes and the shared addition box. It then calls Tratamientos once
' diagnoses are placed. Diagnosticar makes one pass. It resets form-level scratch fields and
' normalises both axis boxes. It settles the zero-sphere and purely spherical cases first, then
' classifies cylinder cases by sphere sign and axis band. The addition box decides throughout
' whether "Presbicie" and H 52.4 are appended. The fields capsigno, capesfs, capcyls, capesfn,
' capcyln, longinum and capeje are scratch values that both eyes reuse within that pass.
Imports System.Data.SqlClient

Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    'Diagnosticos y tratamintos
    ''' <summary>
    ''' Fills the diagnosis text and ICD label of each eye from the refraction boxes, right eye (od)
    ''' before left (oi). The diagnosis boxes are not cleared here. The empty-text checks and early
    ''' exits assume they start empty; otherwise a previous result stays in place.
    ''' </summary>
    Private Sub Diagnosticar()
        TxtTrata.Focus()
        ' Clears the form-level scratch values so nothing from an earlier call affects this one.
        ' capesfn and capcyln are reset only here, and the left-eye branch assigns both again
        ' before comparing them.
        capsigno = String.Empty
        capesfs = String.Empty
        capcyls = String.Empty
        autoref = String.Empty
        capesfn = 0
        capcyln = 0
        longinum = 0

        ' With no addition, only the far-vision choice applies. The other two options are disabled
        ' and unchecked, OptVla is checked and tipmedi records the far-vision text. Nothing in
        ' this method enables those options again when an addition is present.
        If RxfAdd.Text.Trim Is String.Empty Then
            OptMula.Enabled = False
            OptVca.Enabled = False
            OptMula.Checked = False
            OptVca.Checked = False
            OptVla.Checked = True
            tipmedi = "Visión Lejana"
        End If

        ' Normalises the right-eye axis so it always ends in the degree sign with at least one
        ' character before it: a lone sign or an empty box becomes "0°", and "90" becomes "90°".
        ' Later code takes the text minus its last character, and that relies on this step to
        ' strip exactly the sign.
        If RxfodEje.Text.Trim = "°" Or RxfodEje.Text.Trim Is String.Empty Then
            RxfodEje.Text = "0°"
        ElseIf Not RxfodEje.Text.Trim.EndsWith("°") Then
            RxfodEje.Text = RxfodEje.Text.Trim & "°"
        End If

        ' Same normalisation for the left-eye axis, which the left-eye cylinder blocks further
        ' down read the same way.
        If RxfoiEje.Text.Trim = "°" Or RxfoiEje.Text.Trim Is String.Empty Then
            RxfoiEje.Text = "0°"
        ElseIf Not RxfoiEje.Text.Trim.EndsWith("°") Then
            RxfoiEje.Text = RxfoiEje.Text.Trim & "°"
        End If

        '___________________________________________________________________
        If RxfAdd.Text.Trim Is String.Empty Then
            If RxfodEsf.Text.Trim = "+0.00" And RxfodCyl.Text.Trim Is String.Empty Then
                TxtDiagod.Text = "Emétrope"
                ' Tratamientos runs once for each eye matched, so it runs twice when both eyes are
                ' emmetropic.
                Tratamientos()
            End If

            If RxfoiEsf.Text.Trim = "+0.00" And RxfoiCyl.Text.Trim Is String.Empty Then
                TxtDiagoi.Text = "Emétrope"
                Tratamientos()
            End If

            ' When both eyes are settled the method ends, skipping the closing Tratamientos call
            ' because each eye already triggered one. If only one eye matched, processing
            ' continues. That eye is not rewritten below, since every later block for it needs a
            ' sphere other than "+0.00" or a non-empty cylinder.
            If TxtDiagod.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim <> String.Empty Then
                Exit Sub
            End If

        ElseIf RxfAdd.Text.Trim <> String.Empty Then
            ' With an addition, the same zero-sphere, no-cylinder test gives "Presbicie" instead,
            ' again without a code label.
            If RxfodEsf.Text.Trim = "+0.00" And RxfodCyl.Text.Trim Is String.Empty Then
                TxtDiagod.Text = "Presbicie"
                Tratamientos()
            End If

            If RxfoiEsf.Text.Trim = "+0.00" And RxfoiCyl.Text.Trim Is String.Empty Then
                TxtDiagoi.Text = "Presbicie"
                Tratamientos()
            End If

            If TxtDiagod.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim <> String.Empty Then
                ' Jumps to label 8 at the end of the method. This has the same effect as the Exit
                ' Sub above, including skipping the final Tratamientos call.
                GoTo 8
            End If
        End If

        ' Purely spherical right eye: a sphere other than "+0.00" with no cylinder is classed by
        ' its leading sign alone, and the magnitude is not examined.
        If RxfodEsf.Text.Trim <> "+0.00" And RxfodCyl.Text.Trim Is String.Empty Then
            capsigno = Mid(RxfodEsf.Text.Trim, 1, 1)
            ' Only "+" and "-" are recognised. Any other first character, including that of an
            ' empty sphere box, sets neither the text nor the label in this Select.
            Select Case capsigno
                Case "+"
                    TxtDiagod.Text = "Hipermetropía"
                    LblCieOd.Text = "H 52.0"
                Case "-"
                    TxtDiagod.Text = "Miopía"
                    LblCieOd.Text = "H 52.1"
            End Select

            ' An addition appends presbyopia to both text and label. A sphere of "-1.25" with an
            ' addition gives "Miopía. Presbicie" and "H 52.1 - H 52.4".
            If RxfAdd.Text.Trim <> String.Empty Then
                TxtDiagod.Text = TxtDiagod.Text.Trim + ". Presbicie"
                LblCieOd.Text = LblCieOd.Text.Trim + " - H 52.4"
            End If
            Tratamientos()
        End If

        ' Same spherical test for the left eye, reusing capsigno.
        If RxfoiEsf.Text.Trim <> "+0.00" And RxfoiCyl.Text.Trim Is String.Empty Then
            capsigno = Mid(RxfoiEsf.Text.Trim, 1, 1)
            Select Case capsigno
                Case "+"
                    TxtDiagoi.Text = "Hipermetropía"
                    LblCieOi.Text = "H 52.0"
                Case "-"
                    TxtDiagoi.Text = "Miopía"
                    LblCieOi.Text = "H 52.1"
            End Select
            If RxfAdd.Text.Trim <> String.Empty Then
                TxtDiagoi.Text = TxtDiagoi.Text.Trim + ". Presbicie"
                LblCieOi.Text = LblCieOi.Text.Trim + " - H 52.4"
            End If
            Tratamientos()
            ' The both-filled check comes only after the left eye, so a right eye settled above
            ' does not end the method on its own. The flow continues into the cylinder blocks for
            ' whichever eye still needs a diagnosis.
            If TxtDiagod.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim <> String.Empty Then
                GoTo 8
            End If
        End If

        ' Right eye with a zero sphere and a cylinder is classed as simple myopic astigmatism.
        ' Only the cylinder's presence is tested, not its sign or size.
        If RxfodEsf.Text.Trim = "+0.00" Then
            If RxfodCyl.Text.Trim <> String.Empty Then
                longinum = Len(RxfodEje.Text.Trim)
                ' Drops the last character, expected to be the degree sign, and lets VB convert
                ' the rest to Integer, so "90°" gives 90. A missing sign was added at the start,
                ' so "90" is read as "90°".
                capeje = Strings.Left(RxfodEje.Text.Trim, longinum - 1)
                ' This right-eye block has no empty-diagnosis guard. The eye cannot have been
                ' filled earlier, because its cylinder is present and every earlier block required
                ' an empty cylinder.
                If RxfAdd.Text.Trim Is String.Empty Then
                    ' And binds tighter than Or, so this reads 0 to 22 or 157 to 180. The three
                    ' conditions split the axis into bands: 170 gives "con la regla", 45 falls in
                    ' 23 to 67 and is oblique, and 90 falls in 68 to 112 and gives "contra la
                    ' regla". An axis above 180 matches no band and leaves the diagnosis
                    ' unchanged.
                    If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                        TxtDiagod.Text = "Astigmatismo Miópico Simple con la regla."
                        LblCieOd.Text = "H 52.2"
                    ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                        TxtDiagod.Text = "Astigmatismo Miópico Simple Oblicuo."
                        LblCieOd.Text = "H 52.2"
                    ElseIf capeje >= 68 And capeje <= 112 Then
                        TxtDiagod.Text = "Astigmatismo Miópico Simple contra la regla."
                        LblCieOd.Text = "H 52.2"
                    End If

                ElseIf RxfAdd.Text.Trim <> String.Empty Then
                    ' With an addition, the same bands are used, and both the text and the label
                    ' carry presbyopia as well.
                    If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                        TxtDiagod.Text = "Astigmatismo Miópico Simple con la regla. Presbicie"
                        LblCieOd.Text = "H 52.2 - H 52.4"
                    ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                        TxtDiagod.Text = "Astigmatismo Miópico Simple Oblicuo. Presbicie"
                        LblCieOd.Text = "H 52.2 - H 52.4"
                    ElseIf capeje >= 68 And capeje <= 112 Then
                        TxtDiagod.Text = "Astigmatismo Miópico Simple contra la regla. Presbicie"
                        LblCieOd.Text = "H 52.2 - H 52.4"
                    End If

                End If

            End If
        ElseIf RxfodEsf.Text.Trim <> "+0.00" Then
            ' For a sphere other than "+0.00", its first character picks the branch. A first
            ' character other than "+" or "-" runs neither branch, so the eye keeps whatever the
            ' earlier blocks gave it.
            capsigno = Mid(RxfodEsf.Text.Trim, 1, 1)
            If capsigno = "-" Then
                ' A negative sphere with a cylinder is compound myopic astigmatism. A negative
                ' sphere without one was already written as Miopía above and is skipped here.
                If RxfodCyl.Text.Trim <> String.Empty Then
                    longinum = Len(RxfodEje.Text.Trim())
                    capeje = Strings.Left(RxfodEje.Text.Trim(), longinum - 1)
                    ' The right-eye myopic branches write without checking TxtDiagod. The eye is
                    ' still empty at this point because a present cylinder excluded every earlier
                    ' block.
                    If RxfAdd.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Miópico Compuesto con la regla."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Miópico Compuesto Oblicuo."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Miópico Compuesto contra la regla."
                            LblCieOd.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Miópico Compuesto con la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Miópico Compuesto Oblicuo. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Miópico Compuesto contra la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        End If
                    End If
                End If

            ElseIf capsigno = "+" Then
                ' Mid from position 2 drops the leading sign and keeps up to six characters, so
                ' "+1.50" and "-1.50" both give "1.50". The cylinder's sign is not checked.
                capesfs = Trim(Mid(RxfodEsf.Text.Trim, 2, 6))
                capcyls = Trim(Mid(RxfodCyl.Text.Trim, 2, 6))

                ' Equal magnitudes, compared as text, select simple hypermetropic astigmatism.
                ' "+1.50" with "-1.50" lands here, but "+1.5" with "-1.50" does not, because the
                ' strings differ.
                If capesfs.Trim = capcyls.Trim Then
                    longinum = Len(RxfodEje.Text.Trim())
                    capeje = Strings.Left(RxfodEje.Text.Trim, longinum - 1)
                    ' The empty-diagnosis guard matters here. A plus sphere with no cylinder also
                    ' reaches this branch after the spherical block has written Hipermetropía, and
                    ' the guard keeps that result from being replaced.
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagod.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Simple con la regla."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Simple Oblicuo."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Simple contra la regla."
                            LblCieOd.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagod.Text.Trim Is String.Empty Then
                        ' With an addition, the presbyopic texts replace the plain ones, and the
                        ' label becomes the pair "H 52.2 - H 52.4".
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Simple con la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Simple Oblicuo. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Simple contra la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        End If
                    End If

                End If

                ' Double.Parse follows the current culture's number format and throws on text it
                ' cannot read, such as an empty or non-numeric box. "+2.00" gives 2.
                capesfn = Double.Parse(RxfodEsf.Text.Trim)

                ' An empty cylinder counts as 0, so any positive sphere compares greater. The
                ' guards below then leave the Hipermetropía text from the spherical block
                ' untouched.
                If RxfodCyl.Text.Trim Is String.Empty Then
                    capcyln = 0
                Else
                    ' The cylinder is negated so both values compare as magnitudes: "-1.00"
                    ' becomes 1.
                    capcyln = Double.Parse(RxfodCyl.Text.Trim) * -1
                End If

                ' A sphere larger than the cylinder magnitude is compound hypermetropic, and a
                ' smaller one is mixed. For "+2.00" with "-1.00", 2 > 1 gives compound; for
                ' "+1.00" with "-2.00", 1 < 2 gives mixed. Equal values match neither branch and
                ' depend on the text match above, so "+1.5" with "-1.50" gets no diagnosis here.
                If capesfn > capcyln Then
                    longinum = Len(RxfodEje.Text.Trim())
                    capeje = Strings.Left(RxfodEje.Text.Trim(), longinum - 1)
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagod.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Compuesto con la regla."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Compuesto Oblicuo."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Compuesto contra la regla."
                            LblCieOd.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagod.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Compuesto con la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Compuesto Oblicuo. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Hipermetrópico Compuesto contra la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        End If
                    End If

                ElseIf capesfn < capcyln Then
                    ' The mixed case uses the same axis bands, presbyopia suffix and
                    ' empty-diagnosis guards as the compound case.
                    longinum = Len(RxfodEje.Text.Trim())
                    capeje = Strings.Left(RxfodEje.Text.Trim(), longinum - 1)
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagod.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Mixto con la regla."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Mixto Oblicuo."
                            LblCieOd.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Mixto contra la regla."
                            LblCieOd.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagod.Text.Trim Is String.Empty Then
                        ' An axis of 100 with an addition, for example, falls in the 68 to 112
                        ' band and gives "Astigmatismo Mixto contra la regla. Presbicie".
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagod.Text = "Astigmatismo Mixto con la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagod.Text = "Astigmatismo Mixto Oblicuo. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagod.Text = "Astigmatismo Mixto contra la regla. Presbicie"
                            LblCieOd.Text = "H 52.2 - H 52.4"
                        End If
                    End If
                End If
            End If
        End If

        ' Left-eye cylinder classification mirrors the right eye's, except that every left-eye
        ' block checks that TxtDiagoi is still empty before writing.
        If RxfoiEsf.Text.Trim = "+0.00" Then
            If RxfoiCyl.Text.Trim <> String.Empty Then
                longinum = Len(RxfoiEje.Text.Trim)
                capeje = Strings.Left(RxfoiEje.Text.Trim, longinum - 1)
                ' This guard keeps a left eye already diagnosed as spherical, emmetropic or
                ' presbyopic from being overwritten by the cylinder texts.
                If RxfAdd.Text.Trim Is String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                    If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                        TxtDiagoi.Text = "Astigmatismo Miópico Simple con la regla."
                        LblCieOi.Text = "H 52.2"
                    ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                        TxtDiagoi.Text = "Astigmatismo Miópico Simple Oblicuo."
                        LblCieOi.Text = "H 52.2"
                    ElseIf capeje >= 68 And capeje <= 112 Then
                        TxtDiagoi.Text = "Astigmatismo Miópico Simple contra la regla."
                        LblCieOi.Text = "H 52.2"
                    End If

                ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                    If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                        TxtDiagoi.Text = "Astigmatismo Miópico Simple con la regla. Presbicie"
                        LblCieOi.Text = "H 52.2 - H 52.4"
                    ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                        TxtDiagoi.Text = "Astigmatismo Miópico Simple Oblicuo. Presbicie"
                        LblCieOi.Text = "H 52.2 - H 52.4"
                    ElseIf capeje >= 68 And capeje <= 112 Then
                        TxtDiagoi.Text = "Astigmatismo Miópico Simple contra la regla. Presbicie"
                        LblCieOi.Text = "H 52.2 - H 52.4"
                    End If

                End If
            End If
        ElseIf RxfoiEsf.Text.Trim <> "+0.00" Then
            ' The sign read here replaces the right-eye value left in capsigno.
            capsigno = Mid(RxfoiEsf.Text.Trim, 1, 1)
            If capsigno = "-" Then
                If RxfoiCyl.Text.Trim <> String.Empty Then
                    longinum = Len(RxfoiEje.Text.Trim())
                    ' The axis text always ends in the sign at this point, so dropping the last
                    ' character leaves the number: "0°" becomes "0".
                    capeje = Strings.Left(RxfoiEje.Text.Trim(), longinum - 1)
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Miópico Compuesto con la regla."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Miópico Compuesto Oblicuo."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Miópico Compuesto contra la regla."
                            LblCieOi.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Miópico Compuesto con la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Miópico Compuesto Oblicuo. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Miópico Compuesto contra la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        End If
                    End If
                End If

            ElseIf capsigno = "+" Then
                ' Same sign-stripped text comparison as for the right eye. capesfs and capcyls now
                ' hold left-eye values.
                capesfs = Trim(Mid(RxfoiEsf.Text.Trim, 2, 6))
                capcyls = Trim(Mid(RxfoiCyl.Text.Trim, 2, 6))

                If capesfs.Trim = capcyls.Trim Then
                    longinum = Len(RxfoiEje.Text.Trim())
                    capeje = Strings.Left(RxfoiEje.Text.Trim, longinum - 1)
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Simple con la regla."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Simple Oblicuo."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Simple contra la regla."
                            LblCieOi.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Simple con la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Simple Oblicuo. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Simple contra la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        End If
                    End If
                End If

                ' capesfn and capcyln are reassigned here before the comparison, so right-eye
                ' values do not carry over.
                capesfn = Double.Parse(RxfoiEsf.Text.Trim)

                If RxfoiCyl.Text.Trim Is String.Empty Then
                    capcyln = 0
                Else
                    capcyln = Double.Parse(RxfoiCyl.Text.Trim) * -1
                End If

                ' Compound versus mixed is decided as for the right eye, by comparing the sphere
                ' with the negated cylinder.
                If capesfn > capcyln Then
                    longinum = Len(RxfoiEje.Text.Trim())
                    capeje = Strings.Left(RxfoiEje.Text.Trim(), longinum - 1)
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Compuesto con la regla."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Compuesto Oblicuo."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Compuesto contra la regla."
                            LblCieOi.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Compuesto con la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Compuesto Oblicuo. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Hipermetrópico Compuesto contra la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        End If
                    End If

                ElseIf capesfn < capcyln Then
                    longinum = Len(RxfoiEje.Text.Trim())
                    capeje = Strings.Left(RxfoiEje.Text.Trim(), longinum - 1)
                    If RxfAdd.Text.Trim Is String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Mixto con la regla."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Mixto Oblicuo."
                            LblCieOi.Text = "H 52.2"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Mixto contra la regla."
                            LblCieOi.Text = "H 52.2"
                        End If

                    ElseIf RxfAdd.Text.Trim <> String.Empty And TxtDiagoi.Text.Trim Is String.Empty Then
                        If capeje >= 0 And capeje <= 22 Or capeje >= 157 And capeje <= 180 Then
                            TxtDiagoi.Text = "Astigmatismo Mixto con la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 23 And capeje <= 67 Or capeje >= 113 And capeje <= 156 Then
                            TxtDiagoi.Text = "Astigmatismo Mixto Oblicuo. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        ElseIf capeje >= 68 And capeje <= 112 Then
                            TxtDiagoi.Text = "Astigmatismo Mixto contra la regla. Presbicie"
                            LblCieOi.Text = "H 52.2 - H 52.4"
                        End If
                    End If

                End If
            End If
        End If
        ' Reached only when neither early exit fired, so it runs once after the cylinder blocks,
        ' even if they gave neither eye a diagnosis.
        Tratamientos()
8:
    End Sub

End Class
