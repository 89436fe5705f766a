Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Each test writes its page first, because the form fetches the price while it loads: TextBox1 is
''' read right after Show, with no Settle in between.
''' </summary>
Public Class FrmGiavangOnlineTests
    ''' <summary>The price stands at characters 36 to 44 of the eighth line after the marker.</summary>
    <Fact>
    Public Sub Load_ReadsThePriceFromTheEighthLineAfterTheMarker()
        ' The marker line comes first, then seven filler lines, then 36 spaces before the price,
        ' so characters 36 to 44 hold exactly the nine characters "8.350.000" and the currency
        ' sign after them is left out.
        WritePage("btmc.com.vn", "<p>Vàng SJC</p>" & vbLf & String.Join(vbLf, Enumerable.Repeat("-", 7)) & vbLf & New String(" "c, 36) & "8.350.000 đ")
        Using frm As New FrmGiavangOnline()
            frm.Show()
            Assert.Equal("8.350.000", frm.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Load_LeavesTheBoxEmptyForAPageWithoutTheMarker()
        ' Nine lines carry a price at the right column, so only the missing marker can account for
        ' the empty box.
        WritePage("btmc.com.vn", "<p>Vàng PNJ</p>" & vbLf & String.Join(vbLf, Enumerable.Repeat(New String(" "c, 36) & "8.350.000", 9)))
        Using frm As New FrmGiavangOnline()
            frm.Show()
            Assert.Equal("", frm.TextBox1.Text)
        End Using
    End Sub
End Class

''' <summary>
''' Calling OnStartup through reflection raises Startup, which runs the handler in
''' ApplicationEvents; MainForm is then read through its non-public property.
''' </summary>
Public Class StartTests
    ''' <summary>The form named on the command line becomes the main form; with none, FrmMain is made later.</summary>
    <Theory>
    <InlineData("FrmThuonghieu", GetType(FrmThuonghieu))>
    <InlineData("FrmGiavangOnline", GetType(FrmGiavangOnline))>
    <InlineData(Nothing, Nothing)>
    Public Sub Startup_MakesTheNamedFormTheMainForm(ByVal sArgument As String, ByVal tForm As Type)
        Dim oApp As New Global.MideNix._0.My.MyApplication()
        ' Nothing stands for an empty command line, where the handler returns early and MainForm
        ' stays unset.
        Dim aArgs As String() = If(sArgument Is Nothing, New String() {}, New String() {sArgument})
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", flags).Invoke(oApp, New Object() {New StartupEventArgs(New ReadOnlyCollection(Of String)(aArgs))})
        Dim oForm As Object = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(oApp)
        Assert.Equal(tForm, If(oForm Is Nothing, Nothing, oForm.GetType()))
        ' A form made as the main form is disposed here so it does not outlive the test.
        If oForm IsNot Nothing Then CType(oForm, Form).Dispose()
    End Sub
End Class
