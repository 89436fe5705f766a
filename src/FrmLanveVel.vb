''' <summary>
''' Shows a web page chosen by the link type string given to the constructor, which stores it in
''' sLinkType before Load runs. Load then points WebBrowser1 at one of three fixed addresses for
''' "1", "2" or "3", and any other value loads nothing.
''' </summary>
Public Class FrmLanveVel
    Public sLinkType As String = ""
    Sub New(ByVal cLinkType As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sLinkType = cLinkType

    End Sub
    Private Sub FrmLanveVel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case sLinkType
            Case "1"
                WebBrowser1.Navigate("http://www.goldtools.example/")
            Case "2"
                WebBrowser1.Navigate("http://goldtools.example/index.php?option=com_content&view=article&id=65:tool-xem-gia-vang-trc-tuyn-&catid=4:download&Itemid=8")
            Case "3"
                WebBrowser1.Navigate("http://goldtools.example/index.php?option=com_content&view=article&id=64&Itemid=125")
        End Select

    End Sub

End Class
