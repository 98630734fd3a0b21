Imports System.Globalization
Imports OpenQA.Selenium
Imports Xunit

' One test a job of the billing page, then its rules and error paths, through the browser.
' Sample patients: OP1002 has an earlier bill and is never billed here, OP1001 is billed, OP1003 is deceased, OP1004 has no bill.
Public Class BillingPageTests
    Implements IClassFixture(Of Browser)

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test but passes the same Browser to all
    ''' of them.
    ''' </summary>
    Private ReadOnly b As Browser

    Public Sub New(ByVal browser As Browser)
        b = browser
        ' Signing in again before every test resets the session to RH01 and lands on a fresh
        ' billing page, so no test depends on another's state.
        b.SignIn()
    End Sub

    <Fact>
    Public Sub OpensWithTodayTheReferenceHospitalAndAnEmptyBill()
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), b.Find("lblBillDate").Text)
        Assert.Equal("GREEN VALLEY CLINIC", b.Value("txtRefHospital"))
        Assert.Empty(b.Lines())
        Assert.True(b.Find("TxtProcedurelist").Displayed)
    End Sub

    <Fact>
    Public Sub WithoutPortalSessionGoesToSignInAndWithoutDefaultUserWarns()
        ' Deleting the cookies drops the session cookie, so the next request starts with an empty
        ' session and no HoCode or LPRHCode.
        b.Driver.Manage().Cookies.DeleteAllCookies()
        b.Open("LPLabBilling.aspx")
        Assert.EndsWith("/LP/LPLogin.aspx", b.Driver.Url)
        b.SignIn("")
        Assert.Contains("Clinic wise Default User Code settings not found", b.Messages())
    End Sub

    <Fact>
    Public Sub FindsPatientWithLatestReferringDoctor()
        ' A lower-case entry is expected back in upper case.
        b.SearchPatient("op1002")
        Assert.Equal("OP1002", b.Value("txtPatientID"))
        Assert.Equal("MRS", b.Value("txtSalutation"))
        Assert.Equal("MARY THOMAS", b.Value("txtPatientName"))
        Assert.Equal("4 BEACH LANE", b.Value("txtAddress1"))
        Assert.Equal("F", b.Value("txtGender"))
        ' The expected age is one year less until the sample patient's birthday in the current
        ' year has passed.
        Dim age As Integer = Date.Today.Year - 1992 - If(Date.Today < New Date(Date.Today.Year, 11, 2), 1, 0)
        Assert.Equal(age.ToString(), b.Value("txtAge"))
        Assert.Equal("INDIAN", b.Value("txtNationality"))
        Assert.Equal("9847054321", b.Value("txtMobile"))
        Assert.Equal("mary.thomas@example.com", b.Value("txtEmail"))
        ' The referring doctor comes from OP1002's earlier bill, the latest one at the hospital.
        Assert.Equal("DR RAVI KUMAR", b.Value("txtRefDoctor"))
        Assert.Equal("GREEN VALLEY CLINIC", b.Value("txtRefHospital"))
        ' The Pt_No query string loads the patient without a search.
        b.Open("LPLabBilling.aspx?Pt_No=OP1004")
        Assert.Equal("ANNA JOSEPH", b.Value("txtPatientName"))
    End Sub

    <Fact>
    Public Sub BlankUnknownAndDeceasedPatients()
        b.SearchPatient("")
        Assert.Contains("Enter Patient ID", b.Messages())
        b.SearchPatient("XX999")
        Assert.Contains("No such patient.", b.Messages())
        Assert.Equal("", b.Value("txtPatientName"))
        b.SearchPatient("OP1003")
        Assert.Contains("Patient expired.", b.Messages())
    End Sub

    <Fact>
    Public Sub LooksUpProcedureByPartOfItsName()
        Dim entry As IWebElement = b.Driver.FindElement(b.LookUp("TxtProcedurelist", "gluc", "BLOOD GLUCOSE FASTING"))
        ' The span in the look-up entry holds the procedure's alias.
        Assert.Equal("GLUC", entry.FindElement(By.TagName("span")).Text)
        entry.Click()
        Assert.Equal("BLOOD GLUCOSE FASTING", b.Value("TxtProcedurelist"))
        ' Picking a procedure moves the focus to the units box.
        Assert.Equal(b.Find("txtUnits"), b.Driver.SwitchTo().ActiveElement())
    End Sub

    <Fact>
    Public Sub AddsProcedureWithUnits()
        b.AddLine("lipid", "LIPID PROFILE", "2")
        Assert.Equal({"LIPID PROFILE"}, b.Lines())
        ' Units are shown with two decimals.
        Assert.Equal("2.00", b.Value("lblunits_0"))
        Assert.Equal("", b.Value("TxtProcedurelist"))
    End Sub

    <Fact>
    Public Sub BlankProcedureZeroUnitsAndRepeatAreRefused()
        b.Click("imgAdd")
        Assert.Contains("Procedure name cannot be blank", b.Messages())
        b.Pick("TxtProcedurelist", "cbc", "COMPLETE BLOOD COUNT")
        b.Click("imgAdd")
        Assert.Contains("Unit cannot be blank or zero", b.Messages())
        b.Find("txtUnits").SendKeys("1")
        b.Click("imgAdd")
        ' The first add succeeded, so adding the same procedure again is refused and the bill
        ' keeps exactly one line.
        b.AddLine("cbc", "COMPLETE BLOOD COUNT", "1")
        Assert.Contains("Procedure already added", b.Messages())
        Assert.Equal({"COMPLETE BLOOD COUNT"}, b.Lines())
    End Sub

    <Fact>
    Public Sub RemovesBillLine()
        b.AddLine("lipid", "LIPID PROFILE", "1")
        b.AddLine("urine", "URINE ROUTINE", "1")
        ' The selector matches the first row's delete button, which is the LIPID PROFILE line.
        b.PostBack(Sub() b.Driver.FindElement(By.CssSelector("[id*=_imgDelete]")).Click())
        Assert.Equal({"URINE ROUTINE"}, b.Lines())
    End Sub

    <Fact>
    Public Sub LooksUpReferringDoctorsOfTheReferenceHospital()
        b.LookUp("txtRefDoctor", "dr", "DR ANITA MENON")
        ' A doctor of another reference hospital is never offered.
        Assert.DoesNotContain("DR SARAH JOHN", b.Driver.FindElement(By.Id("LookupList")).Text)
        b.Pick("txtRefDoctor", "ravi", "DR RAVI KUMAR")
        Assert.Equal("DR RAVI KUMAR", b.Value("txtRefDoctor"))
        ' The hidden field holds the picked doctor's DO_CODE.
        Assert.Equal("3", b.Value("hidRefDoctor"))
    End Sub

    <Fact>
    Public Sub AddsNewReferringDoctor()
        b.Find("addDoctor").Click()
        b.Find("txtNewDoctorName").SendKeys("DR PRIYA NAIR")
        b.Find("txtShortName").SendKeys("PN")
        b.Find("txtDocEmail").SendKeys("P@Example.com")
        b.Click("btnAddDoctor")
        Assert.Contains("Data Saved", b.Messages())
        Assert.Equal("DR PRIYA NAIR", b.Value("txtRefDoctor"))
        Assert.False(b.Find("AddDoctorDiv").Displayed)
        ' LookUp waits for the new doctor in the list and times out if it is not there.
        b.LookUp("txtRefDoctor", "priya", "DR PRIYA NAIR")
    End Sub

    <Fact>
    Public Sub NewDoctorNeedsNameShortNameAndGoodEmail()
        b.Find("addDoctor").Click()
        b.Click("btnAddDoctor")
        Assert.Contains("Enter Doctor Name", b.Messages())
        b.Find("addDoctor").Click()
        b.Find("txtNewDoctorName").SendKeys("DR NO SHORT")
        b.Click("btnAddDoctor")
        Assert.Contains("Enter Doctor Short Name", b.Messages())
        b.Find("addDoctor").Click()
        b.Find("txtShortName").SendKeys("NS")
        b.Find("txtDocEmail").SendKeys("nair@examplecom")
        b.Click("btnAddDoctor")
        Assert.Contains("Email Address is not Correct.", b.Messages())
        ' Asked of the database, because the page shows nothing of the refused attempts.
        Assert.Equal("0", Browser.Sql("SELECT COUNT(*) FROM DOCTOR WHERE DOC_NAME = 'DR NO SHORT'"))
    End Sub

    <Fact>
    Public Sub SavesNewBillAtTheHospitalsRates()
        Dim prslno As String = b.SaveBill("OP1001", "anita", "DR ANITA MENON", "LIPID PROFILE")
        Assert.Contains("Data Saved", b.Messages())
        Assert.Equal("", b.Value("txtPatientID"))
        Assert.Empty(b.Lines())
        ' sqlite3 joins the columns with "|"; 2 is DR ANITA MENON's code in the sample data.
        Assert.Equal("OP1001|2|0", Browser.Sql("SELECT PT_NO, RFDO_CODE, DELETED FROM BILL WHERE PRSLNO = " & prslno))
        ' The rate is the procedure's rate at H01, and the quantity is the 1 typed by AddLine.
        Assert.Equal("P003|1|450", Browser.Sql("SELECT PD_CODE, QTY, RATE FROM BILL_LINE WHERE PRSLNO = " & prslno))
    End Sub

    <Fact>
    Public Sub SaveChecksPatientDoctorAndLines()
        b.Click("btSave")
        Assert.Contains("Please select a Patient .", b.Messages())
        b.SearchPatient("OP1001")
        ' Editing the number without searching leaves the loaded patient behind the form, which
        ' the save notices.
        b.Find("txtPatientID").Clear()
        b.Find("txtPatientID").SendKeys("OP1002")
        b.Click("btSave")
        Assert.Contains("Change in Patient ID found", b.Messages())
        b.SearchPatient("OP1004")
        b.AddLine("lipid", "LIPID PROFILE", "1")
        b.Click("btSave")
        ' OP1004 has no earlier bill, so no referring doctor is filled in.
        Assert.Contains("Please select a Reference Doctor.", b.Messages())
        b.SearchPatient("OP1002")
        ' OP1002 brings a referring doctor, and deleting the only line leaves a bill with no
        ' procedures.
        b.PostBack(Sub() b.Driver.FindElement(By.CssSelector("[id*=_imgDelete]")).Click())
        b.Click("btSave")
        Assert.Contains("Please enter procedure details.", b.Messages())
    End Sub

    <Fact>
    Public Sub OpensSavedBill()
        Dim prslno As String = b.SaveBill("OP1001", "anita", "DR ANITA MENON", "LIPID PROFILE", "URINE ROUTINE")
        b.Open("LPLabBilling.aspx?prslno=" & prslno)
        Assert.Equal("OP1001", b.Value("txtPatientID"))
        Assert.Equal("JOHN MATHEW", b.Value("txtPatientName"))
        Assert.Equal("DR ANITA MENON", b.Value("txtRefDoctor"))
        Assert.Equal({"LIPID PROFILE", "URINE ROUTINE"}, b.Lines())
        Assert.True(b.Find("btCancel").Displayed)
    End Sub

    <Fact>
    Public Sub ReopenedBillSavesAsUpdate()
        Dim prslno As String = b.SaveBill("OP1001", "anita", "DR ANITA MENON", "LIPID PROFILE")
        b.Open("LPLabBilling.aspx?prslno=" & prslno)
        b.AddLine("cbc", "COMPLETE BLOOD COUNT", "3")
        b.Click("btSave")
        Assert.Contains("Data Updated successfully", b.Messages())
        ' An unchanged highest PRSLNO shows that no new bill row was inserted.
        Assert.Equal(prslno, Browser.Sql("SELECT MAX(PRSLNO) FROM BILL"))
        b.Open("LPLabBilling.aspx?prslno=" & prslno)
        Assert.Equal({"LIPID PROFILE", "COMPLETE BLOOD COUNT"}, b.Lines())
        ' Both tabs share the session cookie, so the save now runs as RH02. The update matches no
        ' row, and the rollback keeps RH01 and both lines, as checked below.
        b.SignInElsewhere()
        b.PostBack(Sub() b.Driver.FindElement(By.CssSelector("[id*=_imgDelete]")).Click())
        b.Click("btSave")
        Assert.Contains("Failed to Save", b.Messages())
        Assert.Equal("RH01|2", Browser.Sql("SELECT RH_CODE, (SELECT COUNT(*) FROM BILL_LINE L WHERE L.PRSLNO = B.PRSLNO) FROM BILL B WHERE PRSLNO = " & prslno))
    End Sub

    <Fact>
    Public Sub DeletesBillThatThenOpensNoMore()
        Dim prslno As String = b.SaveBill("OP1001", "anita", "DR ANITA MENON", "LIPID PROFILE")
        b.Open("LPLabBilling.aspx?prslno=" & prslno)
        Dim delete As Action = Sub()
                                   b.Find("btCancel").Click()
                                   b.Driver.SwitchTo().Alert().Accept()
                               End Sub
        ' Signed in as RH02, the delete matches no row and the bill stays undeleted.
        b.SignInElsewhere()
        b.PostBack(delete)
        Assert.DoesNotContain("Bill Deleted", b.Messages())
        Assert.Equal("0", Browser.Sql("SELECT DELETED FROM BILL WHERE PRSLNO = " & prslno))
        ' Switches back to RH01 before reopening the bill.
        b.SignIn()
        b.Open("LPLabBilling.aspx?prslno=" & prslno)
        b.PostBack(delete)
        Assert.Contains("Bill Deleted SuccessFully", b.Messages())
        b.Open("LPLabBilling.aspx?prslno=" & prslno)
        ' A deleted bill loads nothing, so the form opens empty.
        Assert.Equal("", b.Value("txtPatientID"))
        Assert.Empty(b.Lines())
    End Sub

    <Fact>
    Public Sub ClearsTheForm()
        b.SearchPatient("OP1002")
        b.AddLine("tsh", "THYROID STIMULATING HORMONE", "1")
        b.Click("btNew")
        Assert.Equal("", b.Value("txtPatientID"))
        Assert.Equal("", b.Value("txtPatientName"))
        Assert.Equal("", b.Value("txtRefDoctor"))
        Assert.Empty(b.Lines())
    End Sub

    <Fact>
    Public Sub SortsBillLinesByDescription()
        b.AddLine("urine", "URINE ROUTINE", "1")
        b.AddLine("cbc", "COMPLETE BLOOD COUNT", "1")
        b.AddLine("lipid", "LIPID PROFILE", "1")
        ' The first click sorts ascending and the second descending.
        b.Driver.FindElement(By.CssSelector(".sorticon")).Click()
        Assert.Equal({"COMPLETE BLOOD COUNT", "LIPID PROFILE", "URINE ROUTINE"}, b.Lines())
        b.Driver.FindElement(By.CssSelector(".sorticon")).Click()
        Assert.Equal({"URINE ROUTINE", "LIPID PROFILE", "COMPLETE BLOOD COUNT"}, b.Lines())
    End Sub
End Class
