''' <summary>
''' Works out how flow spreads along a perforated manifold pipe. btnCALC_Click reads the pipe and
''' orifice dimensions, then steps orifice by orifice from the dead end toward the supply end, for
''' either a combining or a dividing layout. It shows the orifice discharge ratio, the total head
''' and the supply-end velocity. All state lives in form-level fields: btnCALC_Click sets V, K and D
''' before each FrictF call, and FrictF returns the friction factor in F. Each layout makes two full
''' passes, rescaling FACTOR after the first so that the orifice flows add up to the design flow.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txtNO_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNO.TextChanged

    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click

    End Sub
    '
    '   INITIALISE VARIABLES
    '
    Dim KVISC, G, FACTOR, OA, MA As Double
    Dim COUNT, I, J As Integer
    ''' <summary>
    ''' Indices 1 to NO are used; btnCALC_Click enlarges these arrays for an NO above 100.
    ''' </summary>
    Dim QO(100) As Double
    Dim SUMQ As Double
    Dim OV(100) As Double
    Dim EE, CD, V, K, D, SF, F, LLV, DELH As Double
    Dim ER, QOE, QR, R, TOPP, BOT, YOP As Double
    Dim XXX, WW, ZZ, Z, EEE As Double
    Dim MD, OD As Double
    Dim NO As Integer
    Dim OS, RO, Q As Double
    Dim OQR, HL, MV As Double
    Private Sub btnCALC_Click(sender As System.Object, e As System.EventArgs) Handles btnCALC.Click
        '
        '   INITIALISE VARIABLES
        '
        MD = (Val(txtMD.Text)) / 1000
        OD = (Val(txtOD.Text)) / 1000
        NO = (Val(txtNO.Text))
        If NO > 100 Then ReDim QO(NO), OV(NO)
        OS = (Val(txtOS.Text))
        RO = (Val(txtRO.Text)) / 1000
        Q = (Val(txtQ.Text))
        ' FrictF divides by KVISC to form the Reynolds number.
        KVISC = 0.000001
        G = 9.81
        FACTOR = 1
        ' 0.785 approximates pi/4, so OA and MA are circular cross-section areas in square metres;
        ' a 0.1 m manifold gives MA = 0.00785.
        OA = 0.785 * (OD ^ 2)
        MA = 0.785 * (MD ^ 2)
        '
        '   COMBINING FLOW DESIGN ROUTINE
        '
        If rdbCOMB.Checked Then
            lblTYPE.Text = " COMBINING FLOW MANIFOLD"
            COUNT = 1
            '
            '   INTRODUCE FLOW CORRECTION FACTORS
            '
1:          'LABEL
            ' The first guess spreads the design flow evenly over the orifices: Q = 36 m³/h with
            ' NO = 10 gives 36/(3600*10) = 0.001 m³/s per orifice.
            QO(1) = FACTOR * Q / (3600 * NO)
            SUMQ = 0
            OV(1) = QO(1) / (OA * 0.6)
            DELH = (OV(1) ^ 2) / (2 * G)
            '
            '   LOOP FOR ORIFICES
            '
            MV = QO(1) / MA
            V = MV
            K = RO
            D = MD
            Call FrictF()
            ' Darcy-Weisbach loss per metre of pipe; multiplying it by the spacing OS adds the
            ' loss between neighbouring orifices.
            SF = (F * MV ^ 2) / (2 * G * MD)
            DELH = DELH + OS * SF
            SUMQ = QO(1)
            ' Walks from orifice 1 toward the supply end, adding one spacing of friction loss to
            ' the available head at each orifice.
            For J = 2 To NO
2:              '   LABEL
                LLV = MV
                ' The coefficient falls as available head grows against the manifold velocity
                ' head. ER = 100 gives 0.8 - 0.037*ln 100 ≈ 0.63, and the result is floored at
                ' 0.6.
                ER = DELH / ((MV ^ 2) / (2 * G))
                CD = 0.8 - 0.037 * Math.Log(ER)
                If CD < 0.6 Then
                    CD = 0.6
                End If
                QO(J) = CD * OA * ((2 * G * DELH) ^ 0.5)
                ' Flow builds up along the pipe, so each orifice's discharge over area MA raises
                ' the manifold velocity.
                MV = LLV + QO(J) / MA
                V = MV
                K = RO
                D = MD
                Call FrictF()
                SF = (F * MV ^ 2) / (2 * G * MD)
                DELH = DELH + OS * SF
                SUMQ = SUMQ + QO(J)
            Next J
            ' Rescales the next pass so the summed flows, in m³/h, match Q; a first pass
            ' delivering 30 against Q = 36 gives FACTOR = 1.2.
            FACTOR = Q / (SUMQ * 3600)
            COUNT = COUNT + 1
            ' COUNT reaches 3 after the second pass, so each layout runs exactly two passes.
            If COUNT <= 2 Then GoTo 1
            ' EE ends as the head at the supply-end orifice and is reported as the manifold head
            ' loss.
            EE = DELH
        End If
        '
        '   DIVIDING FLOW DESIGN ROUTINE
        '
        If rdbDIV.Checked Then
            lblTYPE.Text = " DIVIDING FLOW MANIFOLD"
            COUNT = 1
3:          'LABEL
            QO(1) = FACTOR * Q / (3600 * NO)
            SUMQ = 0
            OV(1) = QO(1) / (OA * 0.66)
            EE = (OV(1) ^ 2) / (2 * G)
            ' Three fixed-point steps let the dead-end flow and its velocity-dependent coefficient
            ' settle together.
            For I = 1 To 3
                MV = QO(1) / MA
                CD = 0.66 - 0.75 * MV ^ 2 / (2 * G * EE)
                QO(1) = CD * OA * ((2 * G * EE) ^ 0.5)
            Next I
            V = MV
            K = RO
            D = MD
            Call FrictF()
            SF = (F * MV ^ 2) / (2 * G * MD)
            EE = EE + OS * SF
            SUMQ = QO(1)
            For J = 2 To NO
4:              'LABEL
                LLV = MV
                ' Each orifice gets the same three-step settling: CD drops by 0.75 times the ratio
                ' of velocity head to available head, and MV is recomputed from the new QO(J).
                For I = 1 To 3
                    ER = ((MV ^ 2) / (2 * G)) / EE
                    CD = 0.66 - 0.75 * ER
                    QO(J) = CD * OA * ((2 * G * EE) ^ 0.5)
                    MV = LLV + (QO(J) / MA)
                Next I
                V = MV
                K = RO
                D = MD
                Call FrictF()
                SF = (F * MV ^ 2) / (2 * G * MD)
                EE = EE + OS * SF
                SUMQ = SUMQ + QO(J)
            Next J
            FACTOR = Q / (SUMQ * 3600)
            COUNT = COUNT + 1
            If COUNT <= 2 Then GoTo 3
        End If
        ' Normalises every flow to the dead-end orifice, so QO(1) becomes 1 and QR reduces to
        ' 1/QO(NO).
        QOE = QO(1)
        For I = 1 To NO
            QO(I) = QO(I) / QOE
        Next I

        QR = (QO(1)) / (QO(NO))
        '
        '   DISPLAY RESULTS
        '
        txtOQR.Text = FormatNumber(QR, 3)
        txtHL.Text = FormatNumber(EE, 3)
        ' MV holds the velocity after the last orifice, that is, at the supply end.
        txtMV.Text = FormatNumber(MV, 3)
    End Sub
    ''' <summary>
    ''' Reads V, D and K from fields the caller sets and writes F; zero velocity returns F = 0
    ''' before any division.
    ''' </summary>
    Private Sub FrictF() 'Friction factor calculation
        If V = 0 Then
            F = 0
            Exit Sub
        End If
        R = Math.Abs(V) * D / KVISC 'Reynolds number calculation
        If R <= 2000 Then
            F = 64 / R

        Else
            ' Bisects the Colebrook equation halved, with 0.5/sqrt(F) in place of 1/sqrt(F), over
            ' a 0 to 0.5 bracket starting at 0.25. A negative residual means F is too large, so it
            ' becomes the top bound.
            TOPP = 0.5

            BOT = 0
            F = (TOPP + BOT) / 2
1:          YOP = 0.5 / F ^ 0.5
            XXX = K / (3.7 * D) + 2.51 / (R * F ^ 0.5)
            WW = YOP + Math.Log10(XXX)
            If WW < 0 Then TOPP = F
            If WW > 0 Then BOT = F
            ZZ = (TOPP + BOT) / 2
            EEE = Math.Abs(ZZ - F) / F
            F = ZZ
            ' Stops once an update changes F by at most 0.01 percent.
            If EEE > 0.0001 Then GoTo 1
        End If
    End Sub

    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub btnCLEAR_Click(sender As System.Object, e As System.EventArgs) Handles btnCLEAR.Click
        ' Clears inputs and results but leaves the layout buttons and stored fields as they are.
        lblTYPE.Text = ""
        txtHL.Text = ""
        txtMD.Text = ""
        txtMV.Text = ""
        txtNO.Text = ""
        txtOD.Text = ""
        txtOQR.Text = ""
        txtOS.Text = ""
        txtQ.Text = ""
        txtRO.Text = ""
    End Sub

    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
        'Copy result to clipboard
        Dim stringResult As String
        ' Builds the report from the text boxes, so it copies whatever is displayed, including
        ' edits made after the last calculation.
        stringResult = lblTYPE.Text & " DESIGN" & vbCr & vbCr
        stringResult = stringResult & "INPUT DATA" & vbCr
        stringResult = stringResult & "Manifold dia (mm)" & vbTab & txtMD.Text & vbCr
        stringResult = stringResult & "Orifice dia (mm)" & vbTab & txtOD.Text & vbCr
        stringResult = stringResult & "Number of orifices" & vbTab & txtNO.Text & vbCr
        stringResult = stringResult & "Orifice spacing (m)" & vbTab & txtOS.Text & vbCr
        stringResult = stringResult & "Pipe roughness(mm)" & vbTab & txtRO.Text & vbCr
        stringResult = stringResult & "Design flow (m^3/h)" & vbTab & txtQ.Text & vbCr & vbCr
        stringResult = stringResult & "RESULTS" & vbCr
        stringResult = stringResult & "Orifice discharge ratio*" & vbTab & txtOQR.Text & vbCr
        stringResult = stringResult & "Manifold head loss (m)" & vbTab & txtHL.Text & vbCr
        stringResult = stringResult & "Manifold velocity (m/s)" & vbTab & txtMV.Text & vbCr & vbCr
        stringResult = stringResult & "*Dead end orifice/supply end orifice"

        Clipboard.SetDataObject(stringResult)
    End Sub

    Private Sub rdbDIV_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbDIV.CheckedChanged

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        'Hide the page
        Me.Hide()
    End Sub
End Class
