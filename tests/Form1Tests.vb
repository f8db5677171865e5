''' <summary>
''' Drives the real Form1 as a user does: fills the text boxes, picks the manifold type, clicks
''' the buttons and reads the result boxes. Needs a display (Xvfb where there is none).
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Showing the form first lets text boxes be filled by name; Controls(name) searches only the
    ''' form's direct children, so a wrong or nested name gives Nothing and then throws here.
    ''' </summary>
    Private Function Shown(ByVal MD As String, ByVal OD As String, ByVal NO As String, ByVal OS As String, ByVal RO As String, ByVal Q As String, ByVal COMB As Boolean) As Form1
        Dim frm As New Form1
        frm.Show()
        frm.Controls("txtMD").Text = MD
        frm.Controls("txtOD").Text = OD
        frm.Controls("txtNO").Text = NO
        frm.Controls("txtOS").Text = OS
        frm.Controls("txtRO").Text = RO
        frm.Controls("txtQ").Text = Q
        ' With COMB False no radio button is clicked, so the form's default selection applies;
        ' CalculateDividing expects that default to be the dividing type.
        If COMB Then CType(frm.Controls("rdbCOMB"), RadioButton).PerformClick()
        Return frm
    End Function

    Private Sub Click(ByVal frm As Form1, ByVal name As String)
        CType(frm.Controls(name), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' The comparisons are exact strings, so the three-decimal formatting is checked along with the
    ''' values.
    ''' </summary>
    Private Sub CheckResults(ByVal frm As Form1, ByVal OQR As String, ByVal HL As String, ByVal MV As String)
        Assert.Equal(OQR, frm.Controls("txtOQR").Text)
        Assert.Equal(HL, frm.Controls("txtHL").Text)
        Assert.Equal(MV, frm.Controls("txtMV").Text)
    End Sub

    <Fact>
    Public Sub CalculateDividing()
        Dim frm As Form1 = Shown("100", "10", "10", "1", "0.1", "10", False)
        Click(frm, "btnCALC")
        ' 0.354 is 10/3600 m^3/s over the area of a 0.1 m bore (0.007854 m^2).
        CheckResults(frm, "1.003", "1.476", "0.354")
        ' The leading space is part of the expected label text.
        Assert.Equal(" DIVIDING FLOW MANIFOLD", frm.Controls("lblTYPE").Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CalculateCombining()
        Dim frm As Form1 = Shown("100", "10", "10", "1", "0.1", "10", True)
        Click(frm, "btnCALC")
        ' Only the manifold type differs from CalculateDividing: OQR and HL change, but MV stays
        ' 0.354 because flow and diameter are the same.
        CheckResults(frm, "0.999", "1.778", "0.354")
        Assert.Equal(" COMBINING FLOW MANIFOLD", frm.Controls("lblTYPE").Text)
        frm.Close()
        ' The head across the orifices rises toward the supply end, so it stays positive, and CD
        ' goes above its 0.6 floor.
        frm = Shown("25", "5", "20", "0.5", "0.1", "1", True)
        Click(frm, "btnCALC")
        CheckResults(frm, "0.524", "0.114", "0.570")
        frm.Close()
    End Sub

    <Fact>
    Public Sub CopyPutsReportOnClipboard()
        Dim frm As Form1 = Shown("100", "10", "10", "1", "0.1", "10", False)
        Click(frm, "btnCALC")
        Click(frm, "btnCopy")
        ' Clipboard access needs an STA thread, so the test runner must run this test on one.
        Dim report As String = Clipboard.GetText()
        ' Report lines end with vbCr alone, and each label is separated from its value by a tab.
        Assert.StartsWith(" DIVIDING FLOW MANIFOLD DESIGN" & vbCr, report)
        Assert.Contains("Manifold dia (mm)" & vbTab & "100" & vbCr, report)
        Assert.Contains("Orifice spacing (m)" & vbTab & "1" & vbCr, report)
        Assert.Contains("Design flow (m^3/h)" & vbTab & "10" & vbCr, report)
        ' The asterisk belongs to the label, so it must appear in the report.
        Assert.Contains("Orifice discharge ratio*" & vbTab & "1.003" & vbCr, report)
        Assert.Contains("Manifold head loss (m)" & vbTab & "1.476" & vbCr, report)
        Assert.Contains("Manifold velocity (m/s)" & vbTab & "0.354" & vbCr, report)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClearEmptiesBoxesAndType()
        Dim frm As Form1 = Shown("100", "10", "10", "1", "0.1", "10", False)
        Click(frm, "btnCALC")
        Click(frm, "btnCLEAR")
        ' The list covers the input boxes, the result boxes and lblTYPE, and each must read back
        ' as an empty string.
        For Each name As String In New String() {"txtMD", "txtOD", "txtNO", "txtOS", "txtRO", "txtQ", "txtOQR", "txtHL", "txtMV", "lblTYPE"}
            Assert.Equal("", frm.Controls(name).Text)
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub OKHidesForm()
        Dim frm As Form1 = Shown("100", "10", "10", "1", "0.1", "10", False)
        Click(frm, "btnOK")
        ' Only Visible is checked, so the Close below is still needed to release the form.
        Assert.False(frm.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CalculateRules()
        ' Pressed twice, the same figures: FACTOR starts again at 1 on each click.
        Dim frm As Form1 = Shown("100", "10", "10", "1", "0.1", "10", True)
        Click(frm, "btnCALC")
        Click(frm, "btnCALC")
        CheckResults(frm, "0.999", "1.778", "0.354")
        frm.Close()
        ' Laminar branch of the friction factor.
        frm = Shown("100", "10", "10", "1", "0.1", "0.5", False)
        Click(frm, "btnCALC")
        ' MV scales with flow: 0.354 × 0.5/10 ≈ 0.0177, which shows as 0.018.
        CheckResults(frm, "1.001", "0.004", "0.018")
        frm.Close()
    End Sub
End Class
