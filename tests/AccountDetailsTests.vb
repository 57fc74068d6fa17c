Imports Xunit

Public Class AccountDetailsTests
    <Fact>
    Public Sub StartListsTheClientsAccountsAndShowsTheFirst()
        Dim browser As New Browser
        browser.Open("start.aspx?clientid=2&oid=20")
        Assert.Equal({"SB-2001", "CA-2002"}, browser.Accounts)
        Assert.Equal(0, browser.CheckedRow)
        Assert.Equal("Tomas Berg Savings", browser.Text("uxClientAccountTitle"))
        Assert.Equal("Tomas Berg", browser.Text("uxClientName"))
        Assert.Equal("Eastvale", browser.Text("uxBranchName"))
        Assert.Equal("4 Mill Lane", browser.Text("uxClientAddress1"))
        Assert.Equal("20-May-2012", browser.Text("uxClientAccountOpenDate"))
        Assert.Equal("02-Nov-1975", browser.Text("uxDateOfBirth"))
        Assert.Equal("980.00 Cr", browser.Text("uxClientBalance"))
        ' The org element that the page kept in the session still finds the client's accounts on a postback.
        browser.Choose(1)
        Assert.Equal("Tomas Berg Current", browser.Text("uxClientAccountTitle"))
    End Sub

    <Fact>
    Public Sub ChoosingAnAccountAboveTheCheckedOneShowsIt()
        Dim browser As New Browser
        browser.Open("start.aspx?clientid=1&oid=10")
        ' After row 2 is checked, clicking row 1 posts both radios as checked unless row 1's
        ' onclick runs checkonly, so the page must still show the clicked row.
        browser.Choose(2)
        browser.Choose(1)
        Assert.Equal(1, browser.CheckedRow)
        Assert.Equal("Anna Lindqvist Current", browser.Text("uxClientAccountTitle"))
    End Sub

    <Fact>
    Public Sub PagingChecksAndShowsTheFirstAccountOfTheNewPage()
        Dim browser As New Browser
        browser.Open("start.aspx?clientid=1&oid=10")
        ' PageTo posts Page$2 as the grid's event argument and sends back the radio that was
        ' checked on page 1.
        browser.PageTo(2)
        Assert.Equal({"SB-1004", "CA-1005"}, browser.Accounts)
        Assert.Equal(0, browser.CheckedRow)
        Assert.Equal("Lindqvist Family Savings", browser.Text("uxClientAccountTitle"))
        ' The joint holders link now carries account id 104, so paging must also change which
        ' account the links point to.
        Assert.Contains("JointDetails.aspx?accountid=&#39;,104)", browser.Page)
    End Sub

    <Fact>
    Public Sub BalanceIsCrAboveZeroDrBelowAndNeitherAtZero()
        Dim browser As New Browser
        browser.Open("start.aspx?clientid=1&oid=10")
        ' A positive balance gets Cr, a negative one keeps its minus sign and gets Dr, and zero
        ' shows as 0.00 with no suffix.
        Assert.Equal("2500.50 Cr", browser.Text("uxClientBalance"))
        browser.Choose(1)
        Assert.Equal("-340.76 Dr", browser.Text("uxClientBalance"))
        browser.Choose(2)
        Assert.Equal("0.00", browser.Text("uxClientBalance"))
    End Sub

    <Fact>
    Public Sub LinksOpenTheShownAccountsJointHoldersAndNominees()
        Dim browser As New Browser
        browser.Open("start.aspx?clientid=1&oid=10")
        ' The account id is a separate argument of openmodaldialog, with its quotes HTML-encoded
        ' as &#39;.
        Assert.Contains("openmodaldialog(&#39;JointDetails.aspx?accountid=&#39;,101)", browser.Page)
        Assert.Contains("openmodaldialog(&#39;NomineeDetails.aspx?accountid=&#39;,101)", browser.Page)
        ' JointDetails and NomineeDetails bind Session("Joint") and Session("Nominee"), so they
        ' show the holders of the account last loaded in this session, whatever accountid says.
        browser.Open("JointDetails.aspx?accountid=101")
        Assert.Contains("<td>Erik Lindqvist</td>", browser.Page)
        browser.Open("NomineeDetails.aspx?accountid=101")
        Assert.Contains("<td>Sara Lindqvist</td>", browser.Page)
    End Sub

    <Fact>
    Public Sub PassedMessageShowsInTheMessageBox()
        Dim browser As New Browser
        browser.Open("start.aspx?clientid=1&oid=10")
        browser.Open("accountdetailsv1.aspx?aid=101&oid=10&Msg=Call%20back%20'today'")
        Assert.Contains("alert('Call back \u0027today\u0027');", browser.Page)
    End Sub

    <Fact>
    Public Sub FailedLoadShowsItsMessageAndThePageStillRenders()
        Dim browser As New Browser
        ' No start.aspx has run in this fresh session, so the page fails on missing session
        ' values, and the test expects that error's message as an alert.
        browser.Open("accountdetailsv1.aspx?aid=101&oid=10")
        Assert.Contains("alert('Object reference not set to an instance of an object');", browser.Page)
        browser.Open("start.aspx?clientid=1&oid=10")
        browser.Open("accountdetailsv1.aspx?aid=abc&oid=10")
        Assert.Contains("alert('Conversion from string \""abc\"" to type \u0027Integer\u0027 is not valid.');", browser.Page)
        browser.Open("accountdetailsv1.aspx?aid=999&oid=10")
        ' aid=999 matches no account, so row 0 is missing. The test expects the page to still
        ' render the earlier account's title rather than fail.
        Assert.Contains("alert('There is no row at position 0.');", browser.Page)
        Assert.Equal("Anna Lindqvist Savings", browser.Text("uxClientAccountTitle"))
    End Sub
End Class
