Imports Win8_NavigateParameter
Imports Windows.UI.Xaml
Imports Xunit

Public Class MainPageTests
    Private ReadOnly page As MainPage

    Public Sub New()
        ' Main replaces the shared window content with a new frame holding a fresh MainPage, so
        ' each test starts from clean state.
        App.Main()
        page = Window.Current.Content.Content
    End Sub

    <Fact>
    Public Sub OkShowsTheEntriesInTheFrameAndBackHidesIt()
        page.nameTextBox.Text = "Taro"
        page.addressTextBox.Text = "Tokyo"
        page.jobTextBox.Text = "Cook"
        page.okButton.OnClick()
        Assert.True(page.backButton.IsEnabled)
        Assert.Equal(Visibility.Visible, page.myFrame.Visibility)
        ' The fields are expected joined by CRLF in entry order.
        Assert.Equal("Taro" & vbCrLf & "Tokyo" & vbCrLf & "Cook", CType(page.myFrame.Content, GetParametersPage).infoTextBlock.Text)
        page.backButton.OnClick()
        Assert.Equal(Visibility.Collapsed, page.myFrame.Visibility)
    End Sub

    <Fact>
    Public Sub OkWithAnEmptyFieldShowsTheMessageAndNoPage()
        Dim output As New IO.StringWriter
        ' The writer is redirected after construction, so only the dialog text reaches it, and
        ' Trim drops WriteLine's newline.
        Console.SetOut(output)
        page.nameTextBox.Text = "Taro"
        ' The address is never set, so it stays Nothing, which should block navigation.
        page.jobTextBox.Text = "Cook"
        page.okButton.OnClick()
        Assert.Equal("データが未入力です。", output.ToString.Trim)
        Assert.Null(page.myFrame.Content)
    End Sub
End Class
