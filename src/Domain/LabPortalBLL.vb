Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Domain

    Public Class LabPortalBLL

        Public Function GetReferenceHospital(ByVal rhCode As String) As DataTable
            ' One row, or an empty table for an unknown code.
            Return Db.Query("SELECT RH_CODE, RHC_DESC FROM REFERENCE_HOSPITAL WHERE RH_CODE = @rhCode", "@rhCode", rhCode)
        End Function

        ' The hospital's procedures whose description or alias holds the word.
        Public Function LabBilling_GetProcedure(ByVal hoCode As String, ByVal word As String) As DataTable
            ' SQLite concatenates the word between % signs, so an empty word matches every
            ' procedure, and % or _ inside the word act as wildcards; LIKE ignores case for ASCII,
            ' so "gluc" finds "BLOOD GLUCOSE FASTING". The inner join lists only procedures with a
            ' rate at the hospital, and ROW_NUMBER numbers the matches from 1 in description order
            ' to give Slno.
            Return Db.Query("SELECT P.PDC_ALIAS, P.PDC_DESC, P.PD_CODE, R.PDN_RATE, ROW_NUMBER() OVER (ORDER BY P.PDC_DESC) AS Slno, P.CPT_CODE" &
                " FROM LAB_PROCEDURE P JOIN PROCEDURE_RATE R ON R.PD_CODE = P.PD_CODE" &
                " WHERE R.MH_CODE = @hoCode AND (P.PDC_DESC LIKE '%' || @word || '%' OR P.PDC_ALIAS LIKE '%' || @word || '%')" &
                " ORDER BY P.PDC_DESC", "@hoCode", hoCode, "@word", word)
        End Function

        ' The reference hospital's doctors whose name holds the word.
        Public Function GetRefDoctor(ByVal rhCode As String, ByVal word As String, ByVal doCode As String) As DataTable
            ' Matches the word the same way as the procedure search, so an empty word lists all of
            ' the reference hospital's doctors.
            Return Db.Query("SELECT DOC_NAME, DO_CODE FROM DOCTOR WHERE RH_CODE = @rhCode AND DOC_NAME LIKE '%' || @word || '%' ORDER BY DOC_NAME",
                "@rhCode", rhCode, "@word", word)
        End Function

        ' Adds the doctor to its reference hospital; returns the new doctor's DO_CODE and DOC_NAME.
        Public Function SaveReferenceDoctor(ByVal dto As ReferenceDoctorDto) As DataTable
            ' Both commands share one connection because last_insert_rowid() is kept per
            ' connection; on a fresh connection it would not see this insert.
            Using cn As SqliteConnection = Db.Open()
                Db.Command(cn, "INSERT INTO DOCTOR (DOC_NAME, DOC_ALIAS, DOC_QUAL, DOC_MOBILE, DOC_EMAIL, RH_CODE, US_CODE)" &
                    " VALUES (@name, @alias, @qual, @mobile, @email, @rhCode, @usCode)",
                    "@name", dto.DOC_NAME, "@alias", dto.DOC_ALIAS, "@qual", dto.DOC_QUAL, "@mobile", dto.DOC_MOBILE,
                    "@email", dto.DOC_EMAIL, "@rhCode", dto.RH_CODE, "@usCode", dto.US_CODE).ExecuteNonQuery()
                ' Finds the new row only when DO_CODE holds the rowid; the table has one row or
                ' none.
                Return Db.Fill(Db.Command(cn, "SELECT DO_CODE, DOC_NAME FROM DOCTOR WHERE DO_CODE = last_insert_rowid()"))
            End Using
        End Function

        ' The patient registered at the hospital, with the age in years, months and days from the date of birth.
        Public Function Load_Patientinfo(ByVal ptNo As String, ByVal hoCode As String) As DataTable
            ' The LEFT JOIN keeps a patient without a salutation, with SAC_ALIAS then NULL.
            Dim dt As DataTable = Db.Query("SELECT S.SAC_ALIAS, P.SA_CODE, P.PTC_PTNAME, P.PTC_LOADD1, P.PTC_LOADD2, P.PTC_MOBILE, P.PTC_SEX," &
                " P.PTC_EMAIL, P.PTC_NATIONALITY, P.PTD_DOB FROM PATIENT P LEFT JOIN SALUTATION S ON S.SA_CODE = P.SA_CODE" &
                " WHERE P.PT_NO = @ptNo AND P.MH_CODE = @hoCode", "@ptNo", ptNo, "@hoCode", hoCode)
            ' The three age columns are added after the query and computed in .NET from PTD_DOB.
            dt.Columns.Add("ptn_yearage", GetType(Integer))
            dt.Columns.Add("ptn_monthage", GetType(Integer))
            dt.Columns.Add("ptn_dayage", GetType(Integer))
            For Each row As DataRow In dt.Rows
                ' Throws FormatException when PTD_DOB is not exactly yyyy-MM-dd, and a NULL one
                ' reads as "", which also throws.
                Dim dob As Date = Date.ParseExact(row("PTD_DOB").ToString(), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
                ' Counts whole months: a birth day of 20 with today on day 10 and 31 months by
                ' calendar gives 30 months after the step below, so 2 years and 6 months. The days
                ' are then counted from the 20th of last month, which is 20 days when that month
                ' has 30.
                Dim months As Integer = (Date.Today.Year - dob.Year) * 12 + Date.Today.Month - dob.Month
                If Date.Today.Day < dob.Day Then months -= 1
                row("ptn_yearage") = months \ 12
                row("ptn_monthage") = months Mod 12
                ' AddMonths clamps to the month's last day, so a birth on the 31st counts from the
                ' 30th in a 30-day month.
                row("ptn_dayage") = (Date.Today - dob.AddMonths(months)).Days
            Next
            Return dt
        End Function

        ' The lab's default doctor, a setting.
        Public Function FillDefaultDoctor() As String
            ' Convert.ToString gives "" both when the setting row is missing (Nothing) and when
            ' its value is NULL.
            Return Convert.ToString(Db.Scalar("SELECT VALUE FROM SETTINGS WHERE NAME = 'DefaultDoctor'"))
        End Function

        ' A new bill when prslno is empty, else that bill's header and lines replaced, when it is a bill of the hospital and
        ' of the reference hospital rhCode; each line at the procedure's rate at the hospital.
        Public Sub SaveBillingDetail(ByVal prslno As String, ByVal items As List(Of LabBillingDto), ByVal rhCode As String)
            ' The first item carries the bill header, so an empty list throws before any
            ' connection is opened.
            Dim head As LabBillingDto = items(0)
            ' Every step runs in one transaction: when any step throws, the transaction is
            ' disposed without Commit and nothing written here stays.
            Using cn As SqliteConnection = Db.Open(), tr As SqliteTransaction = cn.BeginTransaction()
                ' One array serves the insert and the update. @rhCode is the value the first item
                ' carries, while @ownerRhCode is the signed-in reference hospital, and @billDate
                ' is written only on insert, so a reopened bill keeps its date.
                Dim args() As Object = {"@prslno", prslno, "@ptNo", head.PT_NO, "@mhCode", head.PRC_MHCODE, "@rhCode", head.PRC_RHCODE,
                    "@rfDoCode", head.PRC_RFDOCODE, "@doCode", head.DO_CODE, "@usCode", head.US_CODE, "@module", head.PRC_MODULE,
                    "@priority", head.PRC_PRIORITY, "@remarks", head.REMARKS, "@billDate", Date.Today.ToString("yyyy-MM-dd"), "@ownerRhCode", rhCode}
                If prslno = "" Then
                    Db.Command(cn, "INSERT INTO BILL (PT_NO, MH_CODE, RH_CODE, RFDO_CODE, DO_CODE, US_CODE, MODULE, PRIORITY, REMARKS, BILL_DATE)" &
                        " VALUES (@ptNo, @mhCode, @rhCode, @rfDoCode, @doCode, @usCode, @module, @priority, @remarks, @billDate)", args).ExecuteNonQuery()
                    ' On the same connection this is the new bill's PRSLNO, which the lines below
                    ' use.
                    prslno = Db.Command(cn, "SELECT last_insert_rowid()").ExecuteScalar().ToString()
                Else
                    ' The update touches a bill only when it belongs to this hospital and to the
                    ' signed-in reference hospital; otherwise it matches no row and the save is
                    ' refused.
                    If Db.Command(cn, "UPDATE BILL SET PT_NO = @ptNo, MH_CODE = @mhCode, RH_CODE = @rhCode, RFDO_CODE = @rfDoCode, DO_CODE = @doCode," &
                        " US_CODE = @usCode, MODULE = @module, PRIORITY = @priority, REMARKS = @remarks" &
                        " WHERE PRSLNO = @prslno AND MH_CODE = @mhCode AND RH_CODE = @ownerRhCode", args).ExecuteNonQuery() = 0 Then
                        ' Thrown before the old lines are deleted, so the rollback leaves that
                        ' bill and its lines unchanged.
                        Throw New InvalidOperationException("Bill " & prslno & " is not a bill of reference hospital " & rhCode)
                    End If
                    ' The old lines are removed and rebuilt from items, so a line missing from the
                    ' list drops off the bill.
                    Db.Command(cn, "DELETE FROM BILL_LINE WHERE PRSLNO = @prslno", "@prslno", prslno).ExecuteNonQuery()
                End If
                For Each item As LabBillingDto In items
                    ' INSERT ... SELECT takes the rate from PROCEDURE_RATE at the line's hospital,
                    ' so a procedure without a rate there adds no line and raises no error.
                    Db.Command(cn, "INSERT INTO BILL_LINE (PRSLNO, ITEMSLNO, PD_CODE, QTY, RATE)" &
                        " SELECT @prslno, @itemSlno, PD_CODE, @qty, PDN_RATE FROM PROCEDURE_RATE WHERE PD_CODE = @pdCode AND MH_CODE = @mhCode",
                        "@prslno", prslno, "@itemSlno", item.PRN_ITEMSLNO, "@qty", item.PRN_QTY, "@pdCode", item.PD_CODE, "@mhCode", item.PRC_MHCODE).ExecuteNonQuery()
                Next
                ' Commits only after the header and every line have been written.
                tr.Commit()
            End Using
        End Sub

        ' The lines of a bill that is not deleted, with its patient and referring doctor.
        Public Function GetSaved_procedures(ByVal prslno As String, ByVal mhCode As String, ByVal rhCode As String) As DataTable
            ' A deleted bill, or one of another hospital or reference hospital, gives an empty
            ' table. Lines whose procedure is missing from LAB_PROCEDURE are dropped, and a bill
            ' without a referring doctor still lists its lines with REFDOCNAME NULL.
            Return Db.Query("SELECT B.PT_NO, B.RFDO_CODE AS REFDOCCODE, D.DOC_NAME AS REFDOCNAME, P.PDC_DESC AS PROCEDURE, L.PD_CODE AS PROCEDURECODE," &
                " L.QTY AS UNITS, L.RATE AS PDN_RATE FROM BILL B JOIN BILL_LINE L ON L.PRSLNO = B.PRSLNO" &
                " JOIN LAB_PROCEDURE P ON P.PD_CODE = L.PD_CODE LEFT JOIN DOCTOR D ON D.DO_CODE = B.RFDO_CODE" &
                " WHERE B.PRSLNO = @prslno AND B.MH_CODE = @mhCode AND B.RH_CODE = @rhCode AND B.DELETED = 0 ORDER BY L.ITEMSLNO",
                "@prslno", prslno, "@mhCode", mhCode, "@rhCode", rhCode)
        End Function

        ' The bill of the hospital and the reference hospital is deleted: it opens no more.
        Public Sub CancelBill(ByVal prslno As String, ByVal mhCode As String, ByVal rhCode As String)
            ' Marks the bill as deleted rather than removing its rows. A bill of another hospital
            ' or reference hospital matches no row, while an already deleted bill still matches
            ' and counts as one.
            If Db.Execute("UPDATE BILL SET DELETED = 1 WHERE PRSLNO = @prslno AND MH_CODE = @mhCode AND RH_CODE = @rhCode",
                    "@prslno", prslno, "@mhCode", mhCode, "@rhCode", rhCode) = 0 Then
                Throw New InvalidOperationException("Bill " & prslno & " is not a bill of reference hospital " & rhCode)
            End If
        End Sub
    End Class
End Namespace
