''' <summary>
''' Tests for the print preview page, sharing one running Site for the whole class. One test fetches
''' the raw HTML and checks that the query values appear in the inline script. The other tests drive
''' headless Chromium and count the rows that the page's script places in PrintAreaDiv, first when
''' the page is opened as a popup and then inside an iframe.
''' </summary>
Public Class PrintPreviewTests
    Implements IClassFixture(Of Site)

    Private Const Preview As String = Site.Root & "/CareDesk/PrintPreview.aspx"

    <Fact>
    Public Sub ServesThePageWithTheValuesInItsScript()
        ' The values Y and report are expected to appear literally inside the page's script.
        Dim html = New WebClient().DownloadString(Preview & "?Popup=Y&Page=report")
        Assert.Contains("<span id=""spTitle"">Print Preview</span>", html)
        Assert.Contains("<div id=""PrintAreaDiv""", html)
        Assert.Contains("value=""Print"" onclick=""window.print();""", html)
        Assert.Contains("if ('Y' == 'Y')", html)
        Assert.Contains("getElementById('report')", html)
        Assert.Contains("getElementById('it\u0027s')", New WebClient().DownloadString(Preview & "?Page=it's"))
    End Sub

    <Fact>
    Public Sub CopiesTheCallersElementFromTheOpenerOrTheParent()
        Using driver = Browser()
            driver.Navigate().GoToUrl(Site.Root & "/")
            Dim caller = driver.CurrentWindowHandle
            ' Builds a caller page whose element report holds a two-row table, then opens the
            ' preview with Popup=Y.
            driver.ExecuteScript("document.body.innerHTML = '<div id=""report""><table><tr><td>One</td></tr><tr><td>Two</td></tr></table></div>';" &
                                 "window.open('/CareDesk/PrintPreview.aspx?Popup=Y&Page=report');")
            ' The popup is the only handle other than the caller's.
            driver.SwitchTo().Window(driver.WindowHandles.First(Function(handle) handle <> caller))
            Assert.Equal(2, PrintedRows(driver))

            driver.SwitchTo().Window(caller)
            ' Without Popup, the iframe copy comes from its parent.
            driver.ExecuteScript("document.body.insertAdjacentHTML('beforeend', '<iframe id=""preview"" src=""/CareDesk/PrintPreview.aspx?Page=report""></iframe>');")
            driver.SwitchTo().Frame("preview")
            Assert.Equal(2, PrintedRows(driver))
        End Using
    End Sub

    <Fact>
    Public Sub SaysThereIsNothingToPrintWhenOpenedDirectly()
        Using driver = Browser()
            driver.Navigate().GoToUrl(Preview & "?Page=missing")
            Assert.Equal("There is nothing to print: the calling page has no element ""missing"".",
                         driver.FindElement(By.CssSelector("#PrintAreaDiv p")).Text)
        End Using
    End Sub

    Private Shared Function Browser() As ChromeDriver
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu")
        Dim driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        ' Implicit wait lets the Find calls retry while the preview's script fills the print area.
        driver.Manage().Timeouts().ImplicitWait = TimeSpan.FromSeconds(10)
        Return driver
    End Function

    Private Shared Function PrintedRows(driver As IWebDriver) As Integer
        ' Counts every row in the print area, so 2 means both caller rows arrived.
        Return driver.FindElements(By.CssSelector("#PrintAreaDiv tr")).Count
    End Function
End Class
