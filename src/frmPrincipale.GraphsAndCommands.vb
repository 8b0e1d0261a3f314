' Draws three scrolling trend charts (voltage, frequency and current), each with a blue reference
' trace under a black measured trace, and handles the form's sliders, option buttons and menu
' commands. Each DisegnaGraficoN call pushes one new sample into index 0 of its history arrays,
' moving the older ones up one slot. It then plots index i at x = i and mirrors the bitmap, so the
' newest sample ends up at the right edge. The StartGraf counters are form state shared with
' GetVolts and GetRefVolts: they mark where real data begins so the trace does not jump from the
' zero-filled history. intScalaVolt, set by SetScala, picks both the axis labels and the
' conversion used by the three voltage functions.
Option Strict Off
Option Explicit On

Partial Friend Class frmPrincipale
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the voltage chart and consumes one sample: STAT_0 goes into udtGrafico1 and intL43
    ''' and intL44 into the reference arrays. Each call therefore advances the history by one step,
    ''' so it must be called once per new reading and not merely to repaint.
    ''' </summary>
    Public Sub DisegnaGrafico1()
        ' Declared as UShort to match the ByRef UInt16 parameter of GetRefVolts, which receives
        ' the loop index directly.
        Dim corrente As ushort
        Dim PicWidth As Integer
        Dim picHeight As Integer
        Dim bm As Bitmap
        Dim gr As Graphics
        Dim inizioy As Integer
        Dim fineY As Integer
        Dim pGray1 As Pen
        Dim NeroPen As Pen
        Dim BluPen As Pen


        PicWidth = picGrafico1.Width
        picHeight = picGrafico1.Height


        ' The chart is drawn on a new off-screen bitmap each time and handed to the picture box at
        ' the end, so nothing from the previous frame carries over.
        bm = New Bitmap(PicWidth, picHeight)
        gr = Graphics.FromImage(bm)

        pGray1 = New Pen(System.Drawing.Color.Gray, 1)

        NeroPen = New Pen(System.Drawing.Color.Black, 3)
        BluPen = New Pen(System.Drawing.Color.RoyalBlue, 3)
        gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        lblScala1.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1A.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1B.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1C.BorderStyle = System.Windows.Forms.BorderStyle.None

        lblScala1D.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1E.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1F.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1G.BorderStyle = System.Windows.Forms.BorderStyle.None

        ' Label text for each scale matches the divisor used below. Scale 0 runs 0 to 600 with
        ' divisor 600 and scale 1 runs 0 to 300 with divisor 300. Any value other than 0, 1 or 2
        ' gets the 25 to 175 labels.
        If intScalaVolt = 0 Then
            lblScala1A.Text = "0"
            lblScala1B.Text = "100"
            lblScala1C.Text = "200"
            lblScala1D.Text = "300"
            lblScala1E.Text = "400"
            lblScala1F.Text = "500"
            lblScala1G.Text = "600"
        ElseIf intScalaVolt = 1 Then
            lblScala1A.Text = "0"
            lblScala1B.Text = "50"
            lblScala1C.Text = "100"
            lblScala1D.Text = "150"
            lblScala1E.Text = "200"
            lblScala1F.Text = "250"
            lblScala1G.Text = "300"
        ElseIf intScalaVolt = 2 Then
            lblScala1A.Text = "50"
            lblScala1B.Text = "100"
            lblScala1C.Text = "150"
            lblScala1D.Text = "200"
            lblScala1E.Text = "250"
            lblScala1F.Text = "300"
            lblScala1G.Text = "350"
        Else
            lblScala1A.Text = "25"
            lblScala1B.Text = "50"
            lblScala1C.Text = "75"
            lblScala1D.Text = "100"
            lblScala1E.Text = "125"
            lblScala1F.Text = "150"
            lblScala1G.Text = "175"
        End If


        '---------------------------------------------
        '                 vL36
        '---------------------------------------------

        ' GRIGLIA HORIZZONTALE \ VERTICALE
        For corrente = 0 To 150 Step 25
            ' Horizontal grid lines at y = 0, 25, ... 150, seven in all.
            gr.DrawLine(pGray1, 0, corrente, picGrafico1.Width, corrente)
        Next corrente

        ' GRIGLIA VERTICALE 
        For corrente = 0 To 340 Step 20
            ' Vertical grid lines every 20 pixels from x = 0 to x = 340.
            gr.DrawLine(pGray1, corrente, 0, corrente, picGrafico1.Height)
        Next

        ' Moves the history up one slot, working from the top down so no value is overwritten
        ' before it is copied. Slot 1 receives slot 0, and slot UBound-1 receives slot UBound-2.
        For corrente = 1 To UBound(udtGrafico1) - 1
            udtGrafico1(UBound(udtGrafico1) - corrente) = udtGrafico1(UBound(udtGrafico1) - corrente - 1)
        Next
        ' The newest sample always sits at index 0, which the flip at the end places at the right
        ' edge.
        udtGrafico1(0) = STAT_0

        ' One loop, bounded by udtGrafico1Riferimento43, shifts both reference arrays, so
        ' udtGrafico1Riferimento44 must be at least as long.
        For corrente = 1 To UBound(udtGrafico1Riferimento43) - 1
            udtGrafico1Riferimento43(UBound(udtGrafico1Riferimento43) - corrente) = udtGrafico1Riferimento43(UBound(udtGrafico1Riferimento43) - corrente - 1)
            udtGrafico1Riferimento44(UBound(udtGrafico1Riferimento44) - corrente) = udtGrafico1Riferimento44(UBound(udtGrafico1Riferimento44) - corrente - 1)
        Next
        udtGrafico1Riferimento43(0) = intL43
        udtGrafico1Riferimento44(0) = intL44

        ' The reference trace is drawn first in blue so the black measured trace painted
        ' afterwards lies on top where they overlap.
        If intScalaVolt = 0 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                ' Maps 0 to 600 onto pixel rows 152 down to 2. For example, 300 gives 152 - 75 =
                ' 77. The Double result is rounded when it is stored in the Integer.
                inizioy = 152 - (150 * GetRefVolts(corrente) / 600)
                fineY = 152 - (150 * GetRefVolts(corrente + 1) / 600)
                ' At the segment where real data begins (StartGraf1Ref = corrente + 1), the end
                ' point is set to the start point. The line then stays flat instead of falling to
                ' the older zero samples.
                If StartGraf1Ref > 0 Then
                    If StartGraf1Ref = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If

                gr.DrawLine(BluPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If

        If intScalaVolt = 1 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                inizioy = 152 - (150 * GetRefVolts(corrente) / 300)
                fineY = 152 - (150 * GetRefVolts(corrente + 1) / 300)
                If StartGraf1Ref > 0 Then
                    If StartGraf1Ref = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If

                gr.DrawLine(BluPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If


        If intScalaVolt = 2 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                ' Scales 2 and 3 use a 175-pixel span from row 175. For example, 175 on scale 2
                ' gives 175 - 87.5, which rounds to 88.
                inizioy = 175 - (175 * GetRefVolts(corrente) / 350)
                fineY = 175 - (175 * GetRefVolts(corrente + 1) / 350)
                If StartGraf1Ref > 0 Then
                    If StartGraf1Ref = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If

                gr.DrawLine(BluPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If
        If intScalaVolt = 3 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                inizioy = 175 - (175 * GetRefVolts(corrente) / 175)
                fineY = 175 - (175 * GetRefVolts(corrente + 1) / 175)
                If StartGraf1Ref > 0 Then
                    If StartGraf1Ref = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If
                gr.DrawLine(BluPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If
        ' Moves the data-start marker one slot to follow the sample that was just shifted. It
        ' stops at UBound, so once the history is full the flattened segment stays on the last
        ' one.
        If StartGraf1Ref > 0 And StartGraf1Ref < UBound(udtGrafico1) Then
            StartGraf1Ref = StartGraf1Ref + 1
        End If


        If intScalaVolt = 0 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                ' GetVolts takes the stored raw value, whereas GetRefVolts takes the index.
                ' GetVolts may also set StartGraf1 to 1 partway through this loop, on the first
                ' nonzero reading.
                inizioy = 152 - (150 * GetVolts(udtGrafico1(corrente)) / 600)
                fineY = 152 - (150 * GetVolts(udtGrafico1(corrente + 1)) / 600)
                If StartGraf1 > 0 Then
                    If StartGraf1 = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If

                gr.DrawLine(NeroPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If

        If intScalaVolt = 1 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                inizioy = 152 - (150 * GetVolts(udtGrafico1(corrente)) / 300)
                fineY = 152 - (150 * GetVolts(udtGrafico1(corrente + 1)) / 300)
                If StartGraf1 > 0 Then
                    If StartGraf1 = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If

                gr.DrawLine(NeroPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If

        If intScalaVolt = 2 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                inizioy = 175 - (175 * GetVolts(udtGrafico1(corrente)) / 350)
                fineY = 175 - (175 * GetVolts(udtGrafico1(corrente + 1)) / 350)
                If StartGraf1 > 0 Then
                    If StartGraf1 = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If

                gr.DrawLine(NeroPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If
        
        If intScalaVolt = 3 Then
            ' GRAFICO VOLTAGE

            For corrente = 0 To UBound(udtGrafico1) - 1
                inizioy = 175 - (175 * GetVolts(udtGrafico1(corrente)) / 175)
                fineY = 175 - (175 * GetVolts(udtGrafico1(corrente + 1)) / 175)
                If StartGraf1 > 0 Then
                    If StartGraf1 = corrente + 1 Then
                        fineY = inizioy
                    End If
                End If
                gr.DrawLine(NeroPen, corrente, inizioy, corrente + 1, fineY)
            Next
        End If

        ' Same advance for the measured trace. Because it runs after the samples have shifted, the
        ' marker keeps pointing at the oldest sample recorded since data started.
        If StartGraf1 > 0 And StartGraf1 < UBound(udtGrafico1) Then
            StartGraf1 = StartGraf1 + 1
        End If

      
        ' Mirrors the picture horizontally so index 0, drawn at x = 0, appears on the right and
        ' older samples extend to the left.
        bm.RotateFlip(RotateFlipType.RotateNoneFlipX)

        gr.Dispose()
        pGray1.Dispose()
        NeroPen.Dispose()
        BluPen.Dispose()
        ' Frees the previous bitmap before the new one replaces it. The new bitmap is not disposed
        ' here because the picture box keeps displaying it.
        If picGrafico1.Image IsNot Nothing Then picGrafico1.Image.Dispose()
        picGrafico1.Image = bm
        picGrafico1.Refresh()

    End Sub

    ''' <summary>
    ''' Converts a raw reading to volts for the current scale, with results rounded into UInt16. It
    ''' has a side effect: the first nonzero result sets StartGraf1 to 1, and that is what starts
    ''' the flattening logic in DisegnaGrafico1.
    ''' </summary>
    Private Function GetVolts(ByRef L36 As UInt16) As UInt16

        'il valore visualizzato è quello da LCD std hitachi
        'ovvero il fondo scala è 4V

        Select Case intScalaVolt
            Case 0 ' 3 FASE STELLA (VLL)
                ' For example, a reading of 2300 gives 230 × 1.732 = 398.4, which is stored as
                ' 398. Scale 1 halves this, to about 199.
                GetVolts = L36 / 10 * Math.Sqrt(3)
            Case 1 ' 3 FASE TRIANGOLO 
                GetVolts = L36 / 20 * Math.Sqrt(3)
            Case 2
                GetVolts = L36 / 10
            Case 3
                GetVolts = L36 / 20
        End Select
        'gestisco il comportamento del grafico sul caso NONE e gli altri
        If GetVolts > 0 And StartGraf1 = 0 Then StartGraf1 = 1

    End Function
    ''' <summary>
    ''' Gives the same conversion as GetVolts with the divisor reduced tenfold, so it returns about
    ''' ten times the GetVolts value. For example, 2300 on scale 0 gives 3984. Unlike GetVolts, it
    ''' does not touch StartGraf1.
    ''' </summary>
    Private Function GetVoltsx10(ByRef L36 As UInt16) As UInt16
        'il valore visualizzato è quello da LCD std hitachi
        'ovvero il fondo scala è 4V
        Select Case intScalaVolt
            Case 0 ' 3 FASE STELLA (VLL)
                GetVoltsx10 = L36 / 1 * Math.Sqrt(3)
            Case 1 ' 3 FASE TRIANGOLO 
                GetVoltsx10 = L36 / 2 * Math.Sqrt(3)

            Case 2
                GetVoltsx10 = L36 / 1


            Case 3
                GetVoltsx10 = L36 / 2

        End Select


    End Function

    ''' <summary>
    ''' Gives the reference voltage at history index x: the measured value at that slot, converted
    ''' as in GetVolts and multiplied by the ratio udtGrafico1Riferimento43 /
    ''' udtGrafico1Riferimento44 stored in the same slot. The first nonzero result sets
    ''' StartGraf1Ref to 1.
    ''' </summary>
    Private Function GetRefVolts(ByRef x As UInt16) As UInt16

        'il valore visualizzato è quello da LCD std hitachi
        'ovvero il fondo scala è 4V

        'NUOVO GESTIONE SIGLA
        If udtGrafico1Riferimento44(x) > 0 Then
            Select Case intScalaVolt
                Case 0 ' 3 FASE STELLA (VLL)
                    ' For example, a reading of 2300 with 43/44 values of 1 and 2 gives 398.4 ×
                    ' 0.5, stored as 199.
                    GetRefVolts = udtGrafico1(x) / 10 * Math.Sqrt(3) * (udtGrafico1Riferimento43(x) / udtGrafico1Riferimento44(x))
                Case 1 ' 3 FASE TRIANGOLO 
                    GetRefVolts = udtGrafico1(x) / 20 * Math.Sqrt(3) * (udtGrafico1Riferimento43(x) / udtGrafico1Riferimento44(x))
                Case 2
                    GetRefVolts = udtGrafico1(x) / 10 * (udtGrafico1Riferimento43(x) / udtGrafico1Riferimento44(x))
                Case 3
                    GetRefVolts = udtGrafico1(x) / 20 * (udtGrafico1Riferimento43(x) / udtGrafico1Riferimento44(x))
            End Select
        Else
            ' A zero denominator makes the reference 0 for that slot, which also avoids dividing
            ' by zero.
            GetRefVolts = 0
        End If
        'gestisco il comportamento del grafico di rif sul caso NONE e gli altri
        If GetRefVolts > 0 And StartGraf1Ref = 0 Then StartGraf1Ref = 1

    End Function

    ''' <summary>
    ''' Redraws the frequency chart and consumes one sample each of RifHertz and Hertz, in the same
    ''' shift, plot and flip pattern as DisegnaGrafico1. Only one axis scale exists here.
    ''' </summary>
    Private Sub DisegnaGrafico2()
        Dim corrente As Integer
        Dim PicWidth As Integer
        Dim picHeight As Integer
        Dim bm As Bitmap
        Dim gr As Graphics
        Dim inizioy As Integer
        Dim fineY As Integer
        Dim pGray2 As Pen
        Dim NeroPen As Pen
        Dim BluPen As Pen


        PicWidth = picGrafico2.Width
        picHeight = picGrafico2.Height

        bm = New Bitmap(PicWidth, picHeight)
        gr = Graphics.FromImage(bm)

        pGray2 = New Pen(System.Drawing.Color.Gray, 1)
        NeroPen = New Pen(System.Drawing.Color.Black, 3)
        BluPen = New Pen(System.Drawing.Color.RoyalBlue, 3)

        gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        lblScala2.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1A.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2A.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2B.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2C.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2D.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2E.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2F.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala2G.BorderStyle = System.Windows.Forms.BorderStyle.None

        lblScala2A.Text = "20"
        lblScala2B.Text = "30"
        lblScala2C.Text = "40"
        lblScala2D.Text = "50"
        lblScala2E.Text = "60"
        lblScala2F.Text = "70"
        lblScala2G.Text = "80"


        '---------------------------------------------
        '                 FREQUENZA 
        '---------------------------------------------

        ' GRIGLIA HORIZZONTALE \ VERTICALE
        For corrente = 0 To 150 Step 25
            gr.DrawLine(pGray2, 0, corrente, picGrafico2.Width, corrente)
        Next corrente

        ' GRIGLIA VERTICALE 
        For corrente = 0 To 340 Step 20
            gr.DrawLine(pGray2, corrente, 0, corrente, picGrafico2.Height)
        Next

        ' The reference history is shifted and drawn before the measured history, so the black
        ' trace ends up over the blue one.
        For corrente = 1 To UBound(udtGrafico2Riferimento) - 1
            udtGrafico2Riferimento(UBound(udtGrafico2Riferimento) - corrente) = udtGrafico2Riferimento(UBound(udtGrafico2Riferimento) - corrente - 1)
        Next
        udtGrafico2Riferimento(0) = RifHertz

        ' The data-start marker is armed here directly from the new value rather than inside a
        ' conversion function.
        If RifHertz > 0 And StartGraf2Ref = 0 Then StartGraf2Ref = 1

        For corrente = 0 To UBound(udtGrafico2Riferimento) - 1
            ' Maps 0 to 80 onto rows 200 down to 0. For example, 50 gives 200 - 125 = 75.
            inizioy = 200 - (200 * udtGrafico2Riferimento(corrente) / 80)
            fineY = 200 - (200 * udtGrafico2Riferimento(corrente + 1) / 80)
            If StartGraf2Ref > 0 Then
                If StartGraf2Ref = corrente + 1 Then
                    fineY = inizioy
                End If
            End If

            gr.DrawLine(BluPen, corrente, inizioy, corrente + 1, fineY)
        Next
        ' The upper bound comes from udtGrafico2, so the reference array is expected to match its
        ' length.
        If StartGraf2Ref > 0 And StartGraf2Ref < UBound(udtGrafico2) Then
            StartGraf2Ref = StartGraf2Ref + 1
        End If

        ' GRAFICO FREQUENZA
        For corrente = 1 To UBound(udtGrafico2) - 1
            udtGrafico2(UBound(udtGrafico2) - corrente) = udtGrafico2(UBound(udtGrafico2) - corrente - 1)
        Next
        ' Hertz is also set from HScroll3_Scroll, so moving that slider changes what the next
        ' redraw records.
        udtGrafico2(0) = Hertz
        If Hertz > 0 And StartGraf2 = 0 Then StartGraf2 = 1

        For corrente = 0 To UBound(udtGrafico2) - 1
            inizioy = 200 - (200 * udtGrafico2(corrente) / 80)
            fineY = 200 - (200 * udtGrafico2(corrente + 1) / 80)
            If StartGraf2 > 0 Then
                If StartGraf2 = corrente + 1 Then
                    fineY = inizioy
                End If
            End If

            gr.DrawLine(NeroPen, corrente, inizioy, corrente + 1, fineY)
        Next
        If StartGraf2 > 0 And StartGraf2 < UBound(udtGrafico2) Then
            StartGraf2 = StartGraf2 + 1
        End If

        ' Mirrors the picture so the newest sample is on the right, as in the voltage chart.
        bm.RotateFlip(RotateFlipType.RotateNoneFlipX)

        gr.Dispose()
        pGray2.Dispose()
        NeroPen.Dispose()
        BluPen.Dispose()
        If picGrafico2.Image IsNot Nothing Then picGrafico2.Image.Dispose()
        picGrafico2.Image = bm
        picGrafico2.Refresh()

    End Sub

    ''' <summary>
    ''' Redraws the current chart in percent. The reference history holds AmpThresholdInt and the
    ''' measured history holds AmpInt, and both traces are scaled against the newest reference
    ''' value.
    ''' </summary>
    Private Sub DisegnaGrafico3()
        Dim corrente As Integer
        Dim PicWidth As Integer
        Dim picHeight As Integer
        Dim bm As Bitmap
        Dim gr As Graphics
        Dim inizioy As Integer
        Dim fineY As Integer
        Dim pGray3 As Pen
        Dim NeroPen As Pen
        Dim BluPen As Pen


        PicWidth = picGrafico3.Width
        picHeight = picGrafico3.Height

        bm = New Bitmap(PicWidth, picHeight)
        gr = Graphics.FromImage(bm)

        pGray3 = New Pen(System.Drawing.Color.Gray, 1)
        NeroPen = New Pen(System.Drawing.Color.Black, 3)
        BluPen = New Pen(System.Drawing.Color.RoyalBlue, 3)
        gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        lblScala3.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala1A.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3A.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3B.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3C.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3D.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3E.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3F.BorderStyle = System.Windows.Forms.BorderStyle.None
        lblScala3G.BorderStyle = System.Windows.Forms.BorderStyle.None

        lblScala3A.Text = "0%"
        ' The labels are fifths of AmpThreshold. For example, a threshold of 100 gives 20%, 40% …
        ' 120%, so the top label sits at 120%, matching the /120 in the plot formulas.
        lblScala3B.Text = Format(AmpThreshold / 5, "##0") & "%"
        lblScala3C.Text = Format(AmpThreshold / 5 * 2, "##0") & "%"
        lblScala3D.Text = Format(AmpThreshold / 5 * 3, "##0") & "%"
        lblScala3E.Text = Format(AmpThreshold / 5 * 4, "##0") & "%"
        lblScala3F.Text = Format(AmpThreshold / 5 * 5, "##0") & "%"
        lblScala3G.Text = Format(AmpThreshold / 5 * 6, "##0") & "%"
        '---------------------------------------------
        '                 STAT CORRENTE
        '---------------------------------------------

        ' GRIGLIA HORIZZONTALE \ VERTICALE
        For corrente = 0 To 150 Step 25
            gr.DrawLine(pGray3, 0, corrente, picGrafico3.Width, corrente)
        Next corrente

        ' GRIGLIA VERTICALE 
        For corrente = 0 To 340 Step 20
            gr.DrawLine(pGray3, corrente, 0, corrente, picGrafico3.Height)
        Next
        'Existing
        For corrente = 1 To UBound(udtGrafico3Riferimento) - 1
            udtGrafico3Riferimento(UBound(udtGrafico3Riferimento) - corrente) = udtGrafico3Riferimento(UBound(udtGrafico3Riferimento) - corrente - 1)
        Next
        ' The newest threshold becomes the 100% reference for every point drawn in this call,
        ' older ones included.
        udtGrafico3Riferimento(0) = AmpThresholdInt
        If AmpThresholdInt > 0 And StartGraf3Ref = 0 Then StartGraf3Ref = 1

        For corrente = 0 To UBound(udtGrafico3Riferimento) - 1
            ' With a zero newest reference there is nothing to divide by, so the whole blue trace
            ' is drawn flat on row 152.
            If udtGrafico3Riferimento(0) = 0 Then
                inizioy = 152
                fineY = 152
            Else
                ' Each older threshold is plotted as a percent of the newest one. The newest is
                ' always 100%, which gives 152 - 125 = 27.
                inizioy = 152 - ((150 * ((udtGrafico3Riferimento(corrente) * 100) / udtGrafico3Riferimento(0)) / 120))
                fineY = 152 - ((150 * ((udtGrafico3Riferimento(corrente + 1) * 100) / udtGrafico3Riferimento(0)) / 120))
            End If

            If StartGraf3Ref > 0 Then
                If StartGraf3Ref = corrente + 1 Then
                    fineY = inizioy
                End If
            End If

            gr.DrawLine(BluPen, corrente, inizioy, corrente + 1, fineY)
        Next
        If StartGraf3Ref > 0 And StartGraf3Ref < UBound(udtGrafico3) Then
            StartGraf3Ref = StartGraf3Ref + 1

        End If

        'Existing
        For corrente = 1 To UBound(udtGrafico3) - 1
            udtGrafico3(UBound(udtGrafico3) - corrente) = udtGrafico3(UBound(udtGrafico3) - corrente - 1)
        Next
        udtGrafico3(0) = AmpInt
        If AmpInt > 0 And StartGraf3 = 0 Then StartGraf3 = 1

        ' MaxRef is the newest threshold plus one. Adding one keeps the divisor nonzero when no
        ' threshold is set.
        Dim MaxRef As Integer
        For corrente = 0 To UBound(udtGrafico3) - 1
            'Valore iniziale e finale della linea di questo segmento 
            'L37/36

            MaxRef = udtGrafico3Riferimento(0) + 1
            ' For example, with a newest threshold of 99 the value of MaxRef is 100, so a current
            ' of 50 is 50%: 151 - 62.5 = 88.5, which is stored as 88 by banker's rounding.
            inizioy = 151 - ((150 * ((udtGrafico3(corrente) * 100) / MaxRef) / 120))
            fineY = 151 - ((150 * ((udtGrafico3(corrente + 1) * 100) / MaxRef) / 120))

            If StartGraf3 > 0 Then
                If StartGraf3 = corrente + 1 Then
                    fineY = inizioy
                End If
            End If
            gr.DrawLine(NeroPen, corrente, inizioy, corrente + 1, fineY)
        Next


        If StartGraf3 > 0 And StartGraf3 < UBound(udtGrafico3) Then
            StartGraf3 = StartGraf3 + 1

        End If

        ' Mirrors the picture horizontally so the newest sample is on the right.
        bm.RotateFlip(RotateFlipType.RotateNoneFlipX)


        ' FINE STAT CORRENTE
        gr.Dispose()
        pGray3.Dispose()
        NeroPen.Dispose()
        BluPen.Dispose()
        If picGrafico3.Image IsNot Nothing Then picGrafico3.Image.Dispose()
        picGrafico3.Image = bm
        picGrafico3.Refresh()


    End Sub

    ''' <summary>
    ''' Positions the needle image for a value of 0 to 99. The tens digit picks a row and the units
    ''' digit a column of 35-pixel cells, and the image is moved by minus that offset so the chosen
    ''' cell lands at the container's origin.
    ''' </summary>
    Public Sub SetPotenziometro0(ByRef intPosPot As Short)
        Dim pPerc As Short
        Dim pTopx As Short

        ' 100 is clamped to 99 so the tens digit never reaches 10. Because the parameter is ByRef,
        ' the clamp also changes the caller's variable.
        If intPosPot = 100 Then
            intPosPot = 99
        End If

        pTopx = Int(intPosPot / 10)
        pPerc = intPosPot - (pTopx * 10)

        ' For example, 47 gives a tens digit of 4 and a units digit of 7, so the location is
        ' (-245, -140).
        Me._picLancetta_0.Location = New Point(-35 * pPerc, -35 * pTopx)

    End Sub
    ''' <summary>
    ''' Same cell selection as SetPotenziometro0, applied to _picLancetta_1.
    ''' </summary>
    Public Sub SetPotenziometro1(ByRef intPosPot As Short)
        Dim pPerc As Short
        Dim pTopx As Short

        If intPosPot = 100 Then
            intPosPot = 99
        End If

        pTopx = Int(intPosPot / 10)
        pPerc = intPosPot - (pTopx * 10)

        Me._picLancetta_1.Location = New Point(-35 * pPerc, -35 * pTopx)

    End Sub
    ''' <summary>
    ''' Same cell selection as SetPotenziometro0, applied to _picLancetta_2.
    ''' </summary>
    Public Sub SetPotenziometro2(ByRef intPosPot As Short)
        Dim pPerc As Short
        Dim pTopx As Short

        If intPosPot = 100 Then
            intPosPot = 99
        End If

        pTopx = Int(intPosPot / 10)
        pPerc = intPosPot - (pTopx * 10)

        Me._picLancetta_2.Location = New Point(-35 * pPerc, -35 * pTopx)

    End Sub
    ''' <summary>
    ''' Same cell selection as SetPotenziometro0, applied to _picLancetta_3.
    ''' </summary>
    Public Sub SetPotenziometro3(ByRef intPosPot As Short)
        Dim pPerc As Short
        Dim pTopx As Short

        If intPosPot = 100 Then
            intPosPot = 99
        End If

        pTopx = Int(intPosPot / 10)
        pPerc = intPosPot - (pTopx * 10)

        Me._picLancetta_3.Location = New Point(-35 * pPerc, -35 * pTopx)

    End Sub
	
    ''' <summary>
    ''' Moves all four needle images to the slider's new value together.
    ''' </summary>
    Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll2.Scroll
        
        SetPotenziometro0(eventArgs.NewValue)
        SetPotenziometro1(eventArgs.NewValue)
        SetPotenziometro2(eventArgs.NewValue)
        SetPotenziometro3(eventArgs.NewValue)
        
    End Sub
	
    Private Sub HScroll3_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll3.Scroll
        
        Volts = eventArgs.NewValue
        ' Frequency is derived from the slider as one sixth of the voltage. For example, a slider
        ' value of 300 gives 50.
        Hertz = Volts / 6
        
    End Sub

    ''' <summary>
    ''' Toggles FlagComm. Any nonzero state returns it to 0 and closes the serial port through
    ''' PTerminal.SerialComm; going from 0 to 1 only sets the flag and does not open the port here.
    ''' </summary>
    Private Sub cmdComm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdComm.Click

        If FlagComm = 0 Then

            FlagComm = 1

        Else

            FlagComm = 0

            PTerminal.SerialComm.PORT_Close()

        End If

    End Sub

    ''' <summary>
    ''' Sets intScalaVolt to the number of the checked optVolt, then redraws the gauge face and the
    ''' voltage graph labels for it.
    ''' </summary>
    Private Sub SetScala()
        ' Each option is tested in turn, so if more than one were checked the highest-numbered one
        ' would decide the scale.
        If optVolt0.Checked Then intScalaVolt = 0
        If optVolt1.Checked Then intScalaVolt = 1
        If optVolt2.Checked Then intScalaVolt = 2
        If optVolt3.Checked Then intScalaVolt = 3
        ' The needle is redrawn first so it uses the new scale, and then the voltage chart is
        ' rebuilt.
        SetLancetta_1(Volts)
        DisegnaGrafico1()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being checked, so
    ''' SetScala may run twice per switch. Both runs read the same final states and so produce the
    ''' same scale. Note that each run also pushes a sample into the voltage history through
    ''' DisegnaGrafico1.
    ''' </summary>
    Private Sub optVolt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVolt0.CheckedChanged, optVolt1.CheckedChanged, optVolt2.CheckedChanged, optVolt3.CheckedChanged
        SetScala()
    End Sub

    Private Sub optPotInt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPotInt.CheckedChanged
        ' RefreshDesktop runs whenever this option changes, in either direction.
        RefreshDesktop()
    End Sub

    Private Sub cmdHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHours.Click
        ' Changes the state only when FlagComm is 3; in any other state the click does nothing.
        If FlagComm = 3 Then FlagComm = 9
    End Sub

    ''' <summary>
    ''' The menu bar is hidden and its shortcut keys do not fire under Mono, so this shows it and
    ''' opens the Settings menu.
    ''' </summary>
    Private Sub butCFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCFG.Click
        MainMenu1.Visible = True
        _Menu_1.ShowDropDown()
    End Sub

    Private Sub _MenuFile_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuFile_0.Click
        Me.Close()
    End Sub

    Private Sub _MenuHelp_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuHelp_0.Click, butHELP.Click
        ' PathApplicazione is joined directly to the file name, so it must already end with a path
        ' separator.
        MsgBox(My.Computer.FileSystem.ReadAllText(PathApplicazione & "Help.txt"), MsgBoxStyle.Information, "Help")
    End Sub

    Private Sub _MenuHelp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuHelp_1.Click
        MsgBox(VersioneSoftware, MsgBoxStyle.Information, "About")
    End Sub

    Private Sub _MenuSettings_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuSettings_0.Click
        frmPot.ShowDialog()
    End Sub

    Private Sub _MenuSettings_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuSettings_1.Click
        frmAPO.ShowDialog()
    End Sub

    Private Sub _MenuSettings_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuSettings_2.Click
        frmAdvanced.ShowDialog()
    End Sub

    ''' <summary>
    ''' The menu item and Button1 share this handler and open the same dialog.
    ''' </summary>
    Private Sub _MenuSettings_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuSettings_5.Click, Button1.Click
        frmUFLO.ShowDialog()
    End Sub

    Private Sub _MenuSettings_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuSettings_3.Click, butCOM.Click
        frmComPort.ShowDialog()
    End Sub

    Private Sub _MenuSettings_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MenuSettings_4.Click, butPWD.Click
        frmModifyPassword.ShowDialog()
    End Sub

    Private Sub Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Upload.Click
        ' Upload and butEDIT both pass txtData to an Open routine, but the two routines come from
        ' different modules.
        GestioneFile.FileManipulation.Open(txtData)
    End Sub

    Private Sub Download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Download.Click
        frmDownload.ShowDialog()
    End Sub

    Private Sub butEDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEDIT.Click
        GestioneFileDataBase.FileManipulation.Open(txtData)
    End Sub

End Class
