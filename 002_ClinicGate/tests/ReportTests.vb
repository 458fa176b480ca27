''' <summary>frmReport, shown as the screens show it: the globals first, then frmReport.Show.</summary>
<Collection("Program")>
Public Class ReportTests
    ''' <summary>
    ''' Sets the report globals, then shows the program's single default frmReport the way the
    ''' screens do.
    ''' </summary>
    Private Function ShowReport() As frmReport
        ' ReportState runs before Show because the report reads its globals when shown.
        ReportState()
        Global.ClinicGate.My.MyProject.Forms.frmReport.Show()
        Application.DoEvents()
        ' Single proves that the default instance is reused rather than a second window being
        ' opened.
        Return Application.OpenForms.OfType(Of frmReport)().Single()
    End Function

    <Fact>
    Sub A_report_shows_its_title_and_selection_formula()
        Start()
        Gd_Report = ReportsType.PatFileStateName
        Gs_SelectionFormula = "{PATIENT_DETAILS.patient_sex}=2"
        Dim report = ShowReport()
        Assert.Equal("Patients' List Report", report.Text)
        Assert.Contains("Report: crptPatFileStateName.rpt", report.rptViewer.ReportText)
        Assert.Contains("Selection formula: {PATIENT_DETAILS.patient_sex}=2", report.rptViewer.ReportText)
    End Sub

    <Fact>
    Sub A_report_shows_its_parameters_and_the_next_request_builds_again()
        Start()
        Gd_Report = ReportsType.PROFIT_LOSS
        Gs_SelectionFormula = ""
        CrptDateFrom = #1/2/2026#
        CrptDateTo = #3/4/2026#
        CrptDoctor = "JOHN DOE"
        Dim text = ShowReport().rptViewer.ReportText
        ' CStr formats the date the same way the viewer text is expected to.
        Assert.Contains("Parameter DateFrom = " & CStr(#1/2/2026#), text)
        Assert.Contains("Parameter DateTo = " & CStr(#3/4/2026#), text)
        Assert.Contains("Parameter Doctor = JOHN DOE", text)
        Gd_Report = ReportsType.HospitalStracture
        ' The same form must build again for the new Gd_Report instead of keeping the last report.
        Assert.Contains("Report: CrptHospitalStracture.rpt", ShowReport().rptViewer.ReportText)
    End Sub
End Class
