Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

' Drives the billing page in headless Debian Chromium against the site that test.sh serves (LP_TEST_URL),
' as a user does; reads the site's database (LP_TEST_DB) only for what the page does not show.
Public Class Browser
    Implements IDisposable

    Public ReadOnly Driver As ChromeDriver

    Public Sub New()
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless=new", "--no-sandbox", "--disable-gpu", "--disable-background-networking",
                             "--disable-component-update", "--disable-sync", "--window-size=1280,900")
        Driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
    End Sub

    Public Sub Open(ByVal page As String)
        Driver.Navigate().GoToUrl(Environment.GetEnvironmentVariable("LP_TEST_URL") & "/LP/" & page)
        Driver.ExecuteScript("window.lpPostBacks = 0; if (window.Sys) Sys.WebForms.PageRequestManager.getInstance().add_endRequest(function () { window.lpPostBacks++; });")
    End Sub

    ' Signs in through the portal's sign-in stand-in as the sample reference hospital.
    Public Sub SignIn(Optional ByVal defaultUser As String = "U01")
        Open("LPLogin.aspx?HoCode=H01&LPRHCode=RH01&LPDefUserCode=" & defaultUser)
    End Sub

    ' Signs in as another reference hospital in a second tab, as a user of two clinics does, and comes back to this one.
    Public Sub SignInElsewhere()
        Dim thisTab As String = Driver.CurrentWindowHandle
        Driver.SwitchTo().NewWindow(WindowType.Tab)
        Open("LPLogin.aspx?HoCode=H01&LPRHCode=RH02&LPDefUserCode=U02")
        Driver.Close()
        Driver.SwitchTo().Window(thisTab)
    End Sub

    Public Function Find(ByVal idEnd As String) As IWebElement
        Return Driver.FindElement(By.CssSelector("[id$=_" & idEnd & "]"))
    End Function

    Public Function Value(ByVal idEnd As String) As String
        Return Find(idEnd).GetDomProperty("value")
    End Function

    Public Sub Wait(ByVal condition As Func(Of Boolean))
        Dim waiting As New WebDriverWait(Driver, TimeSpan.FromSeconds(20))
        waiting.IgnoreExceptionTypes(GetType(NoSuchElementException), GetType(StaleElementReferenceException))
        waiting.Until(Function(d) condition())
    End Sub

    ' Does what posts back and waits until the UpdatePanel is refreshed.
    Public Sub PostBack(ByVal action As Action)
        Dim before As Long = CLng(Driver.ExecuteScript("return window.lpPostBacks;"))
        action()
        Wait(Function() CLng(Driver.ExecuteScript("return window.lpPostBacks;")) > before)
    End Sub

    Public Sub Click(ByVal idEnd As String)
        PostBack(Sub() Find(idEnd).Click())
    End Sub

    ' The messages the page showed since the last call; closes their box.
    Public Function Messages() As String
        Return CStr(Driver.ExecuteScript("var box = document.getElementById('PopupNotification'); if (!box) return ''; var text = box.innerText; box.click(); return text;"))
    End Function

    Public Sub SearchPatient(ByVal ptNo As String)
        Find("txtPatientID").Clear()
        Find("txtPatientID").SendKeys(ptNo)
        PostBack(Sub() Find("txtPatientID").SendKeys(Keys.Enter))
    End Sub

    ' Types the word into the look-up box; the entry that holds text in the list shown for it.
    Public Function LookUp(ByVal idEnd As String, ByVal word As String, ByVal text As String) As By
        Find("lblBillDate").Click()
        Find(idEnd).Clear()
        Find(idEnd).SendKeys(word)
        Dim entry As By = By.XPath("//div[@id='LookupList']//a[contains(., '" & text & "')]")
        Wait(Function() Driver.FindElement(entry).Displayed)
        Return entry
    End Function

    Public Sub Pick(ByVal idEnd As String, ByVal word As String, ByVal text As String)
        Driver.FindElement(LookUp(idEnd, word, text)).Click()
    End Sub

    Public Sub AddLine(ByVal word As String, ByVal procedure As String, ByVal units As String)
        Pick("TxtProcedurelist", word, procedure)
        Find("txtUnits").Clear()
        Find("txtUnits").SendKeys(units)
        Click("imgAdd")
    End Sub

    Public Function Lines() As String()
        Return Driver.FindElements(By.CssSelector(".BillItemDesc")).Select(Function(e) e.Text.Trim()).ToArray()
    End Function

    ' Bills the patient through the page, referred by the doctor found by the word; returns the new bill's number.
    Public Function SaveBill(ByVal ptNo As String, ByVal doctorWord As String, ByVal doctor As String, ByVal ParamArray procedures() As String) As String
        SearchPatient(ptNo)
        Pick("txtRefDoctor", doctorWord, doctor)
        For Each procedure As String In procedures
            AddLine(procedure, procedure, "1")
        Next
        Click("btSave")
        Return Sql("SELECT MAX(PRSLNO) FROM BILL")
    End Function

    Public Shared Function Sql(ByVal query As String) As String
        Dim start As New ProcessStartInfo("sqlite3") With {.RedirectStandardOutput = True}
        start.ArgumentList.Add(Environment.GetEnvironmentVariable("LP_TEST_DB"))
        start.ArgumentList.Add(query)
        Using sqlite As Process = Process.Start(start)
            Dim result As String = sqlite.StandardOutput.ReadToEnd().Trim()
            sqlite.WaitForExit()
            Return result
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Driver.Quit()
    End Sub
End Class
