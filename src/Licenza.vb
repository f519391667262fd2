' Stores and checks the program's license and trial state in values under a fixed
' HKEY_CURRENT_USER key. The name and key pass through SimpleCrypt in both directions, since it is
' its own inverse, and dates are padded with fixed text before SimpleCrypt and unpacked by
' DecriptaData. Trial is True unless the stored key passes ChiaveValida. TrialValida then allows
' the trial only while the block flag is unset and 1 to 30 days remain from the install date, and
' LimiteRegistrazioniTrial caps net added rows through My.Settings.Registrazioni.
Imports Microsoft
Imports DevExpress.XtraEditors

Module Licenza

    Private Const CampoNome = "{27823E35-907A-43a6-958E-A8CE3D6E1C38}"
    Private Const CampoChiave = "{75BEBD55-5AE9-4b5c-A498-72F233341333}"
    Private Const CampoDataInstallazione = "{EA0DE3AC-AF00-4eb8-9741-A7EE1EB2BEE9}"
    Private Const CampoDataUltimoUtilizzo = "{2F14EB72-CD19-43fb-81BF-F7CDC436BC89}"
    Private Const CampoBloccoTrial = "{1B786ECF-D36D-4dd1-9004-3FA0BD346263}"

    Private Const litBloccato = "4rTT)8Ba544"
    Private Const litNonBloccato = "8(8BF88v692222rtu"

    Public Function KeyName() As String

        Return "HKEY_CURRENT_USER\Software\Classes\CLSID\{E33ED1E8-277A-4206-B7EE-245C04E2A03E}\1.x"

    End Function

    Public Function LeggiNome() As String
        Dim Nome As String = CStr(Win32.Registry.GetValue(KeyName, CampoNome, ""))
        Nome = SimpleCrypt(Nome)
        Return Nome
    End Function

    Public Function LeggiChiave() As String
        Dim Chiave As String = CStr(Win32.Registry.GetValue(KeyName, CampoChiave, ""))
        Chiave = SimpleCrypt(Chiave)
        Return Chiave
    End Function

    ''' <summary>
    ''' A missing or unreadable value gives DataNulla, year 1001, so GiorniRimanenti becomes far
    ''' below 1 and TrialValida fails.
    ''' </summary>
    Public Function LeggiDataInstallazione() As DateTime
        Dim DataInstalla As String = CStr(Win32.Registry.GetValue(KeyName, CampoDataInstallazione, ""))
        If DataInstalla = "" Then Return DataNulla

        Dim dta As DateTime
        Try
            dta = DecriptaData(DataInstalla)
        Catch ex As Exception
            Return DataNulla()
        End Try

        Return dta
    End Function

    Public Function LeggiDataUltimoUtilizzo() As String
        Dim DataInstalla As String = CStr(Win32.Registry.GetValue(KeyName, CampoDataUltimoUtilizzo, ""))
        If DataInstalla = "" Then Return DataNulla()

        Dim dta As DateTime
        Try
            dta = DecriptaData(DataInstalla)
        Catch ex As Exception
            Return DataNulla()
        End Try

        Return dta
    End Function

    ''' <summary>
    ''' Only an exact match with litBloccato means blocked; a missing value or any other text reads
    ''' as not blocked.
    ''' </summary>
    Public Function LeggiBloccoTrial() As Boolean
        Dim Blocco As String = CStr(Win32.Registry.GetValue(KeyName, CampoBloccoTrial, ""))
        If Blocco = litBloccato Then Return True
        Return False
    End Function

    Public Sub ScriviBloccoTrial(ByVal Blocco As Boolean)
        If Blocco Then
            Win32.Registry.SetValue(KeyName, CampoBloccoTrial, litBloccato)
        Else
            Win32.Registry.SetValue(KeyName, CampoBloccoTrial, litNonBloccato)
        End If
    End Sub

    Public Sub ScriviDataInstallazione(ByVal Data As DateTime)
        Win32.Registry.SetValue(KeyName, CampoDataInstallazione, CriptaDataInstallazione(Data))
    End Sub

    Public Sub ScriviDataUltimoUtilizzo(ByVal Data As DateTime)
        Win32.Registry.SetValue(KeyName, CampoDataUltimoUtilizzo, CriptaDataUltimoUtilizzo(Data))
    End Sub

    Public Sub ScriviChiave(ByVal Nome As String, ByVal Chiave As String)
        Win32.Registry.SetValue(KeyName, CampoNome, SimpleCrypt(Nome))
        Win32.Registry.SetValue(KeyName, CampoChiave, SimpleCrypt(Chiave))
    End Sub

    Public Function DataNulla() As DateTime
        Return DateSerial(1001, 1, 1)
    End Function

    Public Function Trial() As Boolean
        ' ModalitàTest forces trial mode whatever key is stored.
        If ModalitàTest Then Return True
        Return Not ChiaveValida(LeggiChiave)
    End Function

    ''' <summary>
    ''' Counts days from today to the install date plus 30. For example, an install on day D gives 1
    ''' on D+29 and 0 on D+30.
    ''' </summary>
    Public Function GiorniRimanenti() As Integer
        Dim scadenza As DateTime = LeggiDataInstallazione.AddDays(30)
        Return DateDiff(DateInterval.Day, Fz.Oggi, scadenza)
    End Function

    ''' <summary>
    ''' Only one fixed string is accepted, by exact comparison.
    ''' </summary>
    Public Function ChiaveValida(ByVal Chiave As String) As Boolean
        If Chiave = "LICENSE-KEY-PLACEHOLDER" Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Shows frmTrial modally before returning True; a licensed copy or a valid trial returns False
    ''' without a dialog.
    ''' </summary>
    Public Function LimiteTrialOltrepassato() As Boolean
        If Trial() Then
            If Not TrialValida() Then
                Dim p As New frmTrial
                p.ShowDialog()
                Return True
            End If
        End If
        Return False
    End Function

    Public Function TrialValida() As Boolean
        ' The upper bound rejects install dates after today; an install date of tomorrow gives 31.
        If LeggiBloccoTrial() OrElse GiorniRimanenti() < 1 OrElse GiorniRimanenti() > 30 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Acts only in trial mode and only when at least one row was added. The stored total then
    ''' grows by added minus deleted rows, and it is saved even when True is returned. For example,
    ''' a total of 98 plus 3 added rows reaches 101, which is above 100, so the message is shown and
    ''' True is returned. Outside trial mode the function ends without Return, which yields False.
    ''' </summary>
    Public Function LimiteRegistrazioniTrial(ByVal dt As DataTable) As Boolean
        If Trial() Then
            Dim Aggiunte As Integer = 0, Cancellate As Integer = 0
            For Each r As DataRow In dt.Rows
                If r.RowState = DataRowState.Added Then Aggiunte += 1
                If r.RowState = DataRowState.Deleted Then Cancellate += 1
            Next
            If Aggiunte = 0 Then Return False
            My.Settings.Registrazioni += Aggiunte
            My.Settings.Registrazioni -= Cancellate
            If My.Settings.Registrazioni > 100 Then
                XtraMessageBox.Show("This is a trial version. You cannot add more than " & 100.ToString & " new entries")
                Return True
            Else
                Return False
            End If
        End If
    End Function

#Region " Criptazioni "

    ''' <summary>
    ''' Changes the lowest bit of each character code: even codes go up by one and odd codes go down
    ''' by one. For example, "A" (65) becomes "@" (64) and back, so applying it twice restores the
    ''' text.
    ''' </summary>
    Public Function SimpleCrypt(ByVal Text As String) As String
        For i = 1 To Len(Text)
            Dim codice As Integer
            If Asc(Mid(Text, i, 1)) Mod 2 = 0 Then
                codice = Asc(Mid(Text, i, 1)) + 1
            Else
                codice = Asc(Mid(Text, i, 1)) - 1
            End If
            Mid(Text, i, 1) = Chr(codice)
        Next
        Return Text
    End Function

    ''' <summary>
    ''' Each of the four fillers is 10 characters long, so the year lands at positions 11–14, the
    ''' month at 25–26 and the day at 37–38. The parts are the first four, the fifth and sixth, and
    ''' the last two characters of DataAAAAMMGG's result.
    ''' </summary>
    Public Function CriptaDataInstallazione(ByVal Data As DateTime) As String
        Dim g As String = DataAAAAMMGG(Data)
        Dim aaaa As String = Left(g, 4)
        Dim mm As String = Mid(g, 5, 2)
        Dim gg As String = Right(g, 2)

        With New System.Text.StringBuilder
            .Append("01ut2;as10")
            .Append(aaaa)
            .Append("4zztu:iu12")
            .Append(mm)
            .Append("09_jjuG200")
            .Append(gg)
            .Append("87782c1èt6")
            Return SimpleCrypt(.ToString)
        End With
    End Function

    ''' <summary>
    ''' The fillers differ but have the same 10-character lengths, so DecriptaData reads this format
    ''' too.
    ''' </summary>
    Public Function CriptaDataUltimoUtilizzo(ByVal Data As DateTime) As String
        Dim g As String = DataAAAAMMGG(Data)
        Dim aaaa As String = Left(g, 4)
        Dim mm As String = Mid(g, 5, 2)
        Dim gg As String = Right(g, 2)

        With New System.Text.StringBuilder
            .Append("r16mb98200")
            .Append(aaaa)
            .Append("bah4BB9o)9")
            .Append(mm)
            .Append("bh44FFEc1q")
            .Append(gg)
            .Append("r4290c_è33")
            Return SimpleCrypt(.ToString)
        End With
    End Function

    ''' <summary>
    ''' SimpleCrypt undoes the encoding, then the fixed positions pick out year, month and day. A
    ''' string too short or malformed makes DataFromAAAAMMGG's result depend on what it receives,
    ''' and callers catch any exception.
    ''' </summary>
    Public Function DecriptaData(ByVal TestoCriptato As String) As DateTime
        Dim TestoDecriptato As String
        Dim aaaa As String
        Dim gg As String
        Dim mm As String

        TestoDecriptato = SimpleCrypt(TestoCriptato)
        aaaa = Mid(TestoDecriptato, 11, 4)
        mm = Mid(TestoDecriptato, 25, 2)
        gg = Mid(TestoDecriptato, 37, 2)

        Return DataFromAAAAMMGG(aaaa & mm & gg)
    End Function

#End Region

End Module
