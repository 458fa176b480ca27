''' <summary>The Excel import (ExcelData), as Main opens it.</summary>
<Collection("Program")>
Public Class ImportTests
    <Fact>
    Sub The_program_workbook_is_read_with_its_header()
        Dim screen = Open(Of ExcelData)(Start().mnuImport)
        ' The program's own workbook has only its header. The grid gets five columns named F1 to
        ' F5 and no data rows.
        screen.ImportAttendence(IO.Path.Combine(appPath, "Database", "HospitalGate.xls"), screen.DataGridView1)
        Assert.Equal({"F1", "F2", "F3", "F4", "F5"}, screen.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
        Assert.Equal(0, screen.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Sub A_workbook_rows_are_transferred_as_patients_with_new_file_numbers()
        Dim screen = Open(Of ExcelData)(Start().mnuImport)
        screen.ImportAttendence(IO.Path.Combine(appPath, "Patients.xls"), screen.DataGridView1)
        ' Three rows are read, but only two become patients below. They get new file numbers ER1
        ' and ER2, and BEN is stored with "-" as his last name.
        Assert.Equal(3, screen.DataGridView1.Rows.Count)
        screen.cmdCreateBackup.PerformClick()
        Assert.Contains("Transfer Complete", Messages)
        Assert.Equal({"ER1|ANNA|SMITH|2|0501", "ER2|BEN|-|1|0777"}, Query("select patient_regno || '|' || patient_firstname || '|' || patient_lastname || '|' || patient_sex || '|' || patient_mobile from PATIENT_DETAILS order by patientId").Cast(Of String))
        ' Every transferred patient gets today's date as entry date, and the import screen closes
        ' after the transfer.
        Assert.Equal(Today, CDate(Query("select patient_entrydate from PATIENT_DETAILS").First()))
        Assert.Empty(Application.OpenForms.OfType(Of ExcelData)())
    End Sub
End Class
