' Decides whether the program may run, returning True only when every check passes. UserCheckRight
' drives the flow. It runs a random challenge-reply test against the RightUser object from
' Stroke_UserMath, checks the program name, and then matches the licensed adapter values against
' this machine's network interfaces through GetUsrCode. Last, it checks two encrypted registry
' markers read by CheckRegS1 and CheckRegS2. When neither marker exists, MakeRegS2 and MakeRegS1
' write them and the reads are repeated. Each failure shows a message in English or Japanese,
' chosen by the English flag, and returns False.
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.Cryptography

Module UserRightCheck
    ''' <summary>
    ''' A new instance replaces RUser on every call to UserCheckRight, and other code can read it
    ''' afterwards.
    ''' </summary>
    Public RUser As Stroke_UserMath.RightUser
    Private StrValue As String
    Private UserName As String
    Private MachineName As String
    ''' <summary>
    ''' Request and Reply are paired by index. Only 1 to 10 are filled, which matches the range
    ''' RollDice(10) returns, so element 0 is never used.
    ''' </summary>
    Private Request(10) As String
    Private Reply(10) As String
    ' 関数
    Public Function UserCheckRight() As Boolean
        Dim myReg1 As Boolean
        Dim myChk1 As Boolean
        Dim myReg2 As Boolean
        Dim myChk2 As Boolean

        Request(1) = "ABCDEFG"
        Request(2) = "EGEKREL"
        Request(3) = "KFWEMFDIOPGUOPO"
        Request(4) = "468539ERE0372"
        Request(5) = "KGMFL4URJGMV"
        Request(6) = "JRTLTPFUIDEHRKF"
        Request(7) = "FLDDOERRJFBV"
        Request(8) = "SFDFKFGERUEIEO"
        Request(9) = "POUYTEEHJKBXC"
        Request(10) = "ZCCVBNKLHDSERTUY"

        Reply(1) = "183746FJFHE84"
        Reply(2) = "KJHGFDNVCU"
        Reply(3) = "RRTBT5678934"
        Reply(4) = "GHJMNFRRERE"
        Reply(5) = "HFERPTKV83KFG"
        Reply(6) = "MXBEELEUT9"
        Reply(7) = "383JKMTGF0EP"
        Reply(8) = "DFKJRTI40TRIG"
        Reply(9) = "RLJKWRFGOFD"
        Reply(10) = "49RTIFLBKSGTE335"

        RUser = New Stroke_UserMath.RightUser
        Try
            Dim Rnd As Integer = RollDice(10) '乱数でチャレンジの種類を選ぶ

            ' The library passes only if its answer to the chosen request equals the stored reply
            ' at the same index.
            If Reply(Rnd) <> RUser.Ask(Request(Rnd)) Then
                If English Then
                    MsgBox("Stroke_UserMath.dll is broken.")
                Else
                    MsgBox("正常なStroke_UserMath.dllファイルがありません。")
                End If
                Return False
            End If

            If RUser.PrName("プログラム名") <> "ストローク・チェック" Then
                If English Then
                    MsgBox("Stroke_UserMath.dll is for defferent program.")
                Else
                    MsgBox("ストローク・チェック用のStroke_UserMath.dllファイルではありません。")
                End If
                Return False
            End If

            UserName = RUser.CustomerName()
            MachineName = RUser.MachineName()

            ' Step1:パソコン
            Dim Ucode1 As String = "UserCode1"
            Dim Ucode2 As String = "UserCode2"
            ' RUser.User receives both strings, and the values they hold afterwards are what
            ' GetUsrCode matches against the adapters.
            RUser.User("あなたは誰", Ucode1, Ucode2)
            If Not GetUsrCode(Ucode1, Ucode2) Then
                If English Then
                    MsgBox("This License is not for this Computer.")
                Else
                    MsgBox("このパソコンのライセンスではありません。")
                End If
                Return False
            End If

            ' Step2:レジストリー
            CheckRegS1(myReg1, myChk1)
            CheckRegS2(myReg2, myChk2)

            ' Markers are created only when both are absent. If exactly one exists, nothing is
            ' written and only that one is judged below.
            If myReg1 = False And myReg2 = False Then
                ' The GetKey(3) marker is written first, so if it fails the function returns
                ' before anything is written under the GetKey(2) root.
                If MakeRegS2() = False Then
                    If English Then
                        MsgBox("Can't write in Registory S2.")
                    Else
                        MsgBox("レジストリＳ２に書き込めません。")
                    End If
                    Return False
                End If
                If MakeRegS1() = False Then
                    If English Then
                        MsgBox("Can't write in Registory S1.")
                    Else
                        MsgBox("レジストリＳ１に書き込めません。")
                    End If
                    Return False
                End If
                ' 再度チェック
                CheckRegS1(myReg1, myChk1)
                CheckRegS2(myReg2, myChk2)
            End If
            ' Fails when a marker exists but does not decrypt to the expected text; a missing
            ' marker does not fail this test.
            If (myReg1 = True And myChk1 = False) Or (myReg2 = True And myChk2 = False) Then
                If English Then
                    MsgBox("License is moved out of This Computer.")
                Else
                    MsgBox("このパソコンからライセンスが外されました。")
                End If
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any exception along the way, including from the library calls, is shown as its
            ' message and denies use.
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    '乱数
    Public Function RollDice(ByVal NumSides As Integer) As Integer
        Dim randomNumber As Byte()
        randomNumber = New Byte(0) {}
        Call New RNGCryptoServiceProvider().GetBytes(randomNumber)
        Return Convert.ToInt32(randomNumber(0)) Mod NumSides + 1
    End Function
    'パソコン判定
    Function GetUsrCode(ByVal Ucode1 As String, ByVal Ucode2 As String)
        Dim iPGlobalProp As System.Net.NetworkInformation.IPGlobalProperties = System.Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()
        Dim nInterface(), ni As System.Net.NetworkInformation.NetworkInterface
        Dim i As Integer
        Dim ipProp As System.Net.NetworkInformation.IPInterfaceProperties

        nInterface = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
        For i = 0 To nInterface.Length - 1
            ni = nInterface(i)
            ipProp = ni.GetIPProperties
            If Ucode1 = ni.NetworkInterfaceType.ToString Then
                If Ucode2 = ni.GetPhysicalAddress.ToString Then
                    Return True      '一致！！
                End If
            End If
        Next i
        Return False '不一致
    End Function

    ' レジストリー書き込み状態チェック
    Public Sub CheckRegS1(ByRef R As Boolean, ByRef S As Boolean)
        Dim userKey As RegistryKey
        '作成ファイルに登録された私的キー値
        Dim myKey As String = "YOUR_REGISTRY_ENCRYPTION_KEY"
        Dim param As New Simple3Des(myKey)
        Dim Rval As Object
        Dim EncData As String
        Dim DecData As String

        R = True
        S = False

        userKey = ModRegistry.GetKey(2) ' CurremtUser
        userKey = ModRegistry.OpenSKey(userKey, "Software\Mnte")
        If userKey Is Nothing Then
            R = False
            Exit Sub
        End If
        Rval = ModRegistry.GetRegistry(userKey, "Stroke")
        If Rval Is Nothing Then
            R = False
            Exit Sub
        End If
        EncData = CStr(Rval)
        DecData = param.DecryptData(EncData)
        If DecData = "StrokeYes" Then
            S = True
        Else
            S = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same logic as CheckRegS1 but reads value Tusplf under SOFTWARE\BvupOD from the
    ''' GetKey(3) root.
    ''' </summary>
    Public Sub CheckRegS2(ByRef R As Boolean, ByRef S As Boolean)
        Dim userKey As RegistryKey
        '作成ファイルに登録された私的キー値
        Dim myKey As String = "YOUR_REGISTRY_ENCRYPTION_KEY"
        Dim param As New Simple3Des(myKey)
        Dim Rval As Object
        Dim EncData As String
        Dim DecData As String

        R = True
        S = False

        userKey = ModRegistry.GetKey(3) ' Machine
        userKey = ModRegistry.OpenSKey(userKey, "SOFTWARE\BvupOD")
        If userKey Is Nothing Then
            R = False
            Exit Sub
        End If
        Rval = ModRegistry.GetRegistry(userKey, "Tusplf")
        If Rval Is Nothing Then
            R = False
            Exit Sub
        End If
        EncData = CStr(Rval)
        DecData = param.DecryptData(EncData)
        If DecData = "StrokeYes" Then
            S = True
        Else
            S = False
        End If
    End Sub
    ''' <summary>
    ''' Creates Software and then Mnte one level at a time under the GetKey(2) root. It stores
    ''' "StrokeYes" encrypted with the same key CheckRegS1 decrypts with, and returns True only when
    ''' SetRegistry reports success.
    ''' </summary>
    Private Function MakeRegS1() As Boolean
        Dim userKey As RegistryKey
        '作成ファイルに登録された私的キー値
        Dim myKey As String = "YOUR_REGISTRY_ENCRYPTION_KEY"
        Dim param As New Simple3Des(myKey)
        Dim EncData As String

        userKey = ModRegistry.GetKey(2) ' CurremtUser
        userKey = ModRegistry.CreateSKey(userKey, "Software")
        If userKey Is Nothing Then
            Return False
        End If
        userKey = ModRegistry.CreateSKey(userKey, "Mnte")
        If userKey Is Nothing Then
            Return False
        End If
        EncData = param.EncryptData("StrokeYes")
        If ModRegistry.SetRegistry(userKey, "Stroke", EncData) = True Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Writes to the location CheckRegS2 reads, in the same way as MakeRegS1, so a marker written
    ''' here passes that check.
    ''' </summary>
    Private Function MakeRegS2() As Boolean
        Dim userKey As RegistryKey
        '作成ファイルに登録された私的キー値
        Dim myKey As String = "YOUR_REGISTRY_ENCRYPTION_KEY"
        Dim param As New Simple3Des(myKey)
        Dim EncData As String

        userKey = ModRegistry.GetKey(3) ' Machine
        userKey = ModRegistry.CreateSKey(userKey, "SOFTWARE")
        If userKey Is Nothing Then
            Return False
        End If
        userKey = ModRegistry.CreateSKey(userKey, "BvupOD")
        If userKey Is Nothing Then
            Return False
        End If
        EncData = param.EncryptData("StrokeYes")
        If ModRegistry.SetRegistry(userKey, "Tusplf", EncData) = True Then
            Return True
        End If
        Return False
    End Function
End Module
