Imports System.Globalization
Imports System.Net.NetworkInformation
Imports System.Threading
Imports Microsoft.Win32
Imports StrokeCheck

Public Class LicenceTests
    <Fact>
    Public Sub Start_EndsAtTheLicenceMessageInTheUiLanguage()
        ' Main reads the UI culture to choose English, so the culture is put back in Finally to
        ' keep the change inside this test.
        Dim before As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            ' Each pair is a UI culture and the one message text Main must leave; ja gives the
            ' Japanese text, any other language the English one.
            For Each c In {("en-US", "Stroke_UserMath.dll is broken."), ("ja-JP", "正常なStroke_UserMath.dllファイルがありません。")}
                Thread.CurrentThread.CurrentUICulture = New CultureInfo(c.Item1)
                Using closer As New ModalCloser()
                    ModMain.Main()
                    ' Only the message box is seen, and Main returns by itself, so no main window
                    ' runs.
                    Assert.Equal({c.Item2}, closer.Closed)
                End Using
            Next
        Finally
            Thread.CurrentThread.CurrentUICulture = before
        End Try
    End Sub

    <Fact>
    Public Sub GetUsrCode_MatchesTypeAndAddressOfAnAdapter()
        ' The first adapter's type and address must pass, and a wrong address or a wrong type must
        ' each fail.
        Dim ni As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().First()
        Assert.True(GetUsrCode(ni.NetworkInterfaceType.ToString(), ni.GetPhysicalAddress().ToString()))
        Assert.False(GetUsrCode(ni.NetworkInterfaceType.ToString(), "NOT-AN-ADDRESS"))
        Assert.False(GetUsrCode("NotAType", ni.GetPhysicalAddress().ToString()))
    End Sub

    Private Shared Function Markers() As String
        ' Each pair is read as found, then accepted: absent markers give False False, written ones
        ' True True, wrong ones True False.
        Dim r1, s1, r2, s2 As Boolean
        CheckRegS1(r1, s1)
        CheckRegS2(r2, s2)
        Return String.Join(" ", r1, s1, r2, s2)
    End Function

    <Fact>
    Public Sub CheckRegS_TellsMarkersAbsentPresentAndWrong()
        Dim user As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Mnte")
        Dim machine As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\BvupOD")
        Try
            ' DeleteValue with False does not throw on an absent value, so the test starts with no
            ' markers whatever an earlier run left.
            user.DeleteValue("Stroke", False)
            machine.DeleteValue("Tusplf", False)
            Assert.Equal("False False False False", Markers())

            ' The markers that a first run writes.
            For Each name In {"MakeRegS1", "MakeRegS2"}
                ' MakeRegS1 and MakeRegS2 are private, so reflection calls them; each must return
                ' True.
                Assert.True(GetType(UserRightCheck).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing))
            Next
            Assert.Equal("True True True True", Markers())

            ' Text that is no cipher, and a cipher of another key.
            user.SetValue("Stroke", "bm90IGEgbWFya2Vy")
            machine.SetValue("Tusplf", New Simple3Des("another key").EncryptData("StrokeYes"))
            Assert.Equal("True False True False", Markers())
        Finally
            ' The markers are removed even when an assertion fails.
            user.DeleteValue("Stroke", False)
            machine.DeleteValue("Tusplf", False)
        End Try
    End Sub
End Class
