' Gathers unrelated helpers used across the application: list view to clipboard copying, filename
' cleanup, a reference-code lookup with a local cache and a web fallback, debug logging, encoding
' round trips, a shared random generator, process and port checks, a loop-guard counter and short
' sound cues. The methods share module-level state rather than passing it. Path locates the helper
' executable and the sound files, isdebug and Dbug drive logging, and Whilecount holds the loop
' guard's running total. ShellandWait hands the helper process's exit code to debugSMS for
' logging.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Management
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions


Imports System.Text
Imports System.Security.Cryptography

Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Threading


Partial Module LottoModule


    ''' <summary>
    ''' Builds one text block and replaces the clipboard contents with it. It starts with a header
    ''' row of column captions from startcol onward, then adds one row per item with the matching
    ''' subitem texts, each cell and row followed by a separator. Every item needs a subitem for
    ''' each column up to the last, or the indexer throws.
    ''' </summary>
    Public Sub CopyListViewToClipboardAll_PrintableListView(ByVal lv As PrintableListView.PrintableListView, Optional ByVal startcol As Integer = 0)
        Dim sb As New System.Text.StringBuilder
        For colIndex As Integer = startcol To lv.Columns.Count - 1
            sb.Append(lv.Columns(colIndex).Text)
            sb.Append("")
        Next
        sb.Append("")
        For rowIndex As Integer = 0 To lv.Items.Count - 1
            For subIndex As Integer = startcol To lv.Columns.Count - 1
                sb.Append(lv.Items(rowIndex).SubItems(subIndex).Text)
                sb.Append("")
            Next
            sb.Append("")
        Next
        My.Computer.Clipboard.SetText(sb.ToString)
    End Sub

    ''' <summary>
    ''' Applies fixed replacements, then hands the result and InvalidChar to a late-bound object
    ''' created by name and configured through CallByName, returning whatever its method yields as a
    ''' string.
    ''' </summary>
    Public Function SanitizeFileName(ByVal sFileName As String, Optional ByVal InvalidChar As String = "-") As String
        sFileName = sFileName.Replace("", "").Replace("", ",ครั้ง:").Replace("", "")
        Dim sResult As String
        Dim objRegEx As Object = CreateObject("")
        CallByName(objRegEx, "", CallType.Let, True)
        CallByName(objRegEx, "", CallType.Let, "")
        sResult = CStr(CallByName(objRegEx, "", CallType.Method, sFileName, InvalidChar))
        objRegEx = Nothing
        Return sResult
    End Function

    ''' <summary>
    ''' Returns the code cached by checkREF_TMP when there is one. Otherwise it asks the server at
    ''' KPHostname and keeps the trimmed reply only if it is numeric, saving it with SaveRef so the
    ''' next call hits the cache. A blank cid, an empty reply or a non-numeric reply all give an
    ''' empty string.
    ''' </summary>
    Public Function get_รหัสอ้างอิง(ByVal cid As String) As String
        Dim xrtr12 As String = ""
        Dim bbcc As String = checkREF_TMP(cid)
        If bbcc = "" Then
            If cid <> "" Then

                Dim code12 As String = WEB_LOAD_GET(KPHostname & "/ref.php?cid=" & cid)
                If code12 <> "" Then

                    If IsNumeric(Trim(code12)) Then
                        xrtr12 = Trim(code12)
                        SaveRef(cid, Trim(code12))
                    End If

                End If

            End If
        Else
            xrtr12 = bbcc
        End If

        Return (xrtr12)
    End Function

    ''' <summary>
    ''' Removes every run of whitespace, then turns each '|' into '0'; for example 'a | b' becomes
    ''' 'a|b' and then 'a0b'.
    ''' </summary>
    Public Function rot13(ByVal input As String) As String
        input = Regex.Replace(input, "\s+", "")
        input = input.Replace("|", "0")
        Return input

    End Function


    Public Sub debugSMS(ByVal strr As String)
        If isdebug = True Then
            Dim nowG As String
            Dim fexS As Boolean
            nowG = Format(Date.Now, "H:mm:ss")
            Try
                Dim path1 As String = "log\siam3usms.txt"
                fexS = File.Exists(path1)
                ' Append mode adds one timestamped line per call. The log folder must already
                ' exist, and any failure is swallowed so logging never interrupts the caller.
                Using file1 As StreamWriter = New StreamWriter(File.Open(path1, FileMode.Append), System.Text.Encoding.UTF8)
                    file1.WriteLine(nowG & " " & strr)
                End Using
                ' Flips Dbug between 0 and 1 so the status label alternates between black and
                ' gray, giving a visible blink each time a line is logged.
                If Dbug = 0 Then
                    Dbug = 1
                    frmMain1.LabelItem3.ForeColor = Color.Black
                Else
                    Dbug = 0
                    frmMain1.LabelItem3.ForeColor = Color.Gray
                End If

            Catch Ex As Exception

            End Try
        End If
    End Sub

    Public Sub ShowSplash()
        Dim fff As New FormART

        ' ShowDialog runs on a new thread, so the caller returns at once instead of waiting for
        ' the form to close.
        Dim ooo As New Thread(AddressOf fff.ShowDialog)
        ooo.Start()
    End Sub

    Public Function Encode_Base64(ByVal str As String) As String
        Dim ByteStr() As Byte
        ' ASCII encoding turns any character above 127 into '?', so only ASCII text survives an
        ' encode and decode round trip.
        ByteStr = System.Text.ASCIIEncoding.ASCII.GetBytes(str)
        Return Convert.ToBase64String(ByteStr)
    End Function

    Public Function Decode_Base64(ByVal str As String) As String
        Dim newBytes() As Byte
        ' Convert.FromBase64String throws FormatException when str is not valid Base64.
        newBytes = Convert.FromBase64String(str)
        Return System.Text.ASCIIEncoding.ASCII.GetString(newBytes)
    End Function


    Function encode_UTF8(ByVal string1 As String) As String
        'Declarations
        Dim myutf As New System.Text.UTF8Encoding(True)
        Dim utfBytes() As Byte
        'Run code
        utfBytes = myutf.GetBytes(string1)
        Return myutf.GetString(utfBytes)
    End Function ' encode_UTF8

    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        ' Static keeps one generator for the life of the program, so rapid calls do not reseed it.
        ' The lock guards it because Random is not thread-safe. Max is exclusive: GetRandom(1, 7)
        ' returns 1 through 6.
        Static Generator As System.Random = New System.Random()
        SyncLock Generator
            Return Generator.Next(Min, Max)
        End SyncLock
    End Function

    Public Function TakeScreenShot(ByVal Control As Control, ByVal adjust_width As Integer) As Bitmap
        ' The bitmap takes the control's full size, while only its DisplayRectangle is drawn into
        ' it.
        Dim btm As New Bitmap(Control.Width, Control.Height)
        Control.DrawToBitmap(btm, Control.DisplayRectangle)
        Return btm
    End Function

    Public Function EncodeUTF8(ByRef Str As String) As String
        Dim ToISO = System.Text.Encoding.GetEncoding("TIS-620")
        Dim ToUTF8 = System.Text.Encoding.GetEncoding("UTF-8")

        Dim TisBytes As Byte()
        Dim UvcsChr As String

        ' Bytes from the TIS-620 code page are read back as UTF-8. ASCII text passes through
        ' unchanged, while other characters are reinterpreted byte by byte.
        TisBytes = ToISO.GetBytes(Str)
        UvcsChr = ToUTF8.GetString(TisBytes)

        Return UvcsChr

    End Function

    Public Sub ShellandWait(ByVal Arguments As String)
        Try
            Dim Proc As New Process
            Proc.StartInfo.Arguments = Arguments
            Proc.StartInfo.FileName = Path + "\" + "nBtnCmd.exe"
            Proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Proc.Start()
            ' Lets pending UI messages run once before WaitForExit blocks the calling thread until
            ' the helper exits.
            Windows.Forms.Application.DoEvents()
            Proc.WaitForExit()
            debugSMS(Proc.ExitCode.ToString)
            Proc.Close()
        Catch ex As Exception
            MsgBox("Error : " & ex.Message.ToString)

        End Try
    End Sub
    Public Function IsPortOpen(ByVal Host As String, ByVal PortNumber As Integer) As Boolean
        Dim TempClient As System.Net.Sockets.TcpClient = Nothing
        Try
            ' The constructor connects synchronously, so a refused or unreachable host raises
            ' SocketException and yields False. Other exceptions are not caught here, and Finally
            ' closes the client on both paths.
            TempClient = New System.Net.Sockets.TcpClient(Host, PortNumber)
            Return True
        Catch ex As System.Net.Sockets.SocketException
            Return False
        Finally
            If TempClient IsNot Nothing Then
                TempClient.Close()
            End If
        End Try
    End Function
    Public Function chkWhileLoop(ByVal ccounttotal As Integer, ByVal Errcodeeeed As String) As Boolean
        ' Whilecount is module-wide and grows by one per call. With ccounttotal 3, the first three
        ' calls return True and the fourth shows the warning, resets the count to 0 and returns
        ' False. The count only goes back to zero here when the limit is passed.
        Whilecount = Whilecount + 1
        If Whilecount > ccounttotal Then
            MessageBox.Show("ตรวจพบการค้างในลูป " & Errcodeeeed & ",ครั้ง:" & Whilecount, "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Whilecount = 0
            Return False
        End If
        Return True
    End Function
    Public Sub play0()
        ' Each cue builds a fresh MultiSounds6, registers one wav file from Path under a key and
        ' plays that key at once. The key passed to Play must match the one given to AddSound.
        Dim m1 As New MultiSounds6
        m1.AddSound("0", Path & "\" & "nBtnClickSound628.wav")
        m1.Play("0")

    End Sub
    Public Sub play1()
        Dim m1 As New MultiSounds6
        m1.AddSound("1", Path & "\" & "1.wav")
        m1.Play("1")
    End Sub
    Public Sub play2()
        Dim m1 As New MultiSounds6
        m1.AddSound("2", Path & "\" & "2.wav")
        m1.Play("2")
    End Sub
    Public Sub play3()
        Dim m1 As New MultiSounds6
        m1.AddSound("3", Path & "\" & "3.wav")
        m1.Play("3")
    End Sub
    Public Sub play4()
        Dim m1 As New MultiSounds6
        m1.AddSound("4", Path & "\" & "4.wav")
        m1.Play("4")
    End Sub
    Public Sub play5()
        Dim m1 As New MultiSounds6
        m1.AddSound("5", Path & "\" & "5.wav")
        m1.Play("5")
    End Sub
    Public Sub play6()
        Dim m1 As New MultiSounds6
        m1.AddSound("6", Path & "\" & "6.wav")
        m1.Play("6")
    End Sub
    Public Sub play7()
        Dim m1 As New MultiSounds6
        m1.AddSound("7", Path & "\" & "7.wav")
        m1.Play("7")
    End Sub
    Public Sub play8()
        Dim m1 As New MultiSounds6
        m1.AddSound("8", Path & "\" & "8.wav")
        m1.Play("8")
    End Sub
    Public Sub play9()
        Dim m1 As New MultiSounds6
        m1.AddSound("9", Path & "\" & "9.wav")
        m1.Play("9")
    End Sub
    ''' <summary>
    ''' Same pattern as the digit cues, with a Thai word as the key instead of a digit.
    ''' </summary>
    Public Sub playHan()
        Dim m1 As New MultiSounds6
        m1.AddSound("ห้า", Path & "\" & "han.wav")
        m1.Play("ห้า")
    End Sub
    Public Sub playJud()
        Dim m1 As New MultiSounds6
        m1.AddSound("จัด", Path & "\" & "jad.wav")
        m1.Play("จัด")
    End Sub
    Public Sub playKunlang()
        Dim m1 As New MultiSounds6
        m1.AddSound("คูณล่าง", Path & "\" & "Kunlang.wav")
        m1.Play("คูณล่าง")
    End Sub
    Public Sub playKab()
        Dim m1 As New MultiSounds6
        m1.AddSound("กลับ", Path & "\" & "kab.wav")
        m1.Play("กลับ")
    End Sub
    Public Sub play3t()
        Dim m1 As New MultiSounds6
        m1.AddSound("3ตัว", Path & "\" & "kong.wav")
        m1.Play("3ตัว")
    End Sub
    ''' <summary>
    ''' The key and the file name differ here; only the AddSound and Play keys have to agree.
    ''' </summary>
    Public Sub playTaoKab()
        Dim m1 As New MultiSounds6
        m1.AddSound("เต๋าแกว", Path & "\" & "taob.wav")
        m1.Play("เต๋าแกว")
    End Sub
    Public Sub playBon()
        Dim m1 As New MultiSounds6
        m1.AddSound("บน", Path & "\" & "bon.wav")
        m1.Play("บน")
    End Sub
    Public Sub playlaksud()
        Dim m1 As New MultiSounds6
        m1.AddSound("หลักสุด", Path & "\" & "laksud.wav")
        m1.Play("หลักสุด")
    End Sub
    Public Sub playpeople()
        Dim m1 As New MultiSounds6
        m1.AddSound("ราย", Path & "\" & "people.wav")
        m1.Play("ราย")
    End Sub
    Public Sub playpage()
        Dim m1 As New MultiSounds6
        m1.AddSound("หน้า", Path & "\" & "page.wav")
        m1.Play("หน้า")
    End Sub


End Module
