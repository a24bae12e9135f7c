' Shows a maximized embedded browser that opens a fixed page when the form loads, silences script
' errors, and can hand the current page to the system browser; activating or closing the form
' updates a toggle on the main form.
Namespace WindowsApplication1
Public Class F_Browser
    Private Sub frmBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WebBrowser1.ScriptErrorsSuppressed = True
        NormalLoadAsync()
        Me.Text = "Что нового"
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub F_Browser_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Checking the main form's browser toggle and storing this form's name in its Tag marks
        ' this window as active; FormClosing resets both.
        F_Main.rbtnBrowser.Checked = True
        F_Main.rbtnBrowser.Tag = Me.Name

    End Sub

    Private Sub F_Browser_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnBrowser.Checked = False
        F_Main.rbtnBrowser.Tag = ""

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Attached on each completed load because every new document brings a new window object;
        ' the handler marks script errors handled so no error dialog appears.
        AddHandler DirectCast(sender, WebBrowser).Document.Window.Error, AddressOf BrowserWindow_Error
    End Sub

    Private Sub BrowserWindow_Error(ByVal sender As Object, e As HtmlElementErrorEventArgs)
        e.Handled = True
    End Sub
    Public Sub NormalLoadAsync()
        WebBrowser1.Navigate("http://normativ.go.kg/")
    End Sub
    Public Sub ErrLoadAsync()
        WebBrowser1.Navigate("http://normativ.go.kg/page/plata.php")
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        ' Passes the currently shown address to the operating system, which opens it in the
        ' default browser.
        System.Diagnostics.Process.Start(WebBrowser1.Url.AbsoluteUri)

    End Sub
End Class
End Namespace
