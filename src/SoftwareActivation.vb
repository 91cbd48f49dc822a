Imports System.Management
Imports System.Net.Mail
Imports System.Text.RegularExpressions

''' <summary>
''' Windows Forms dialog that ties the program's licence to one machine. It builds a machine
''' identifier from hardware data and checks a typed code in two ways: against a permanent code
''' computed from that identifier, or as a dated temporary code. Any accepted code is stored in
''' My.Settings. On closing, the stored code is checked again to decide whether to announce
''' activation and restart. The user can also request a code by email, with the identifier in the
''' body.
''' </summary>
Public Class SoftwareActivation


    ' ID applicazione
    Const APPLICATION_ID As String = "37"

    Const RESTART_SYSTEM As Boolean = False

    ''' <summary>
    ''' Exposed through RestartSystem and read only in RegistraSW_FormClosed, where True turns the
    ''' final step into a full system reboot instead of an application restart.
    ''' </summary>
    Private restartRequired As Boolean = False

    ' Numeri di tentativi falliti di attivazione
    Private attempts As Integer = 0

    ' GESTIONE DEL LINGUAGGIO
    Public ReadOnly Property MSG_NN_DAYS As String
        Get
            ' NN is a placeholder for a day count that the caller replaces, as BtnActivation_Click
            ' does with its own trial message.
            Return GlobalMessages.Translate("Ancora NN giorni disponibili per l'utilizzo di ")
        End Get
    End Property
    Public ReadOnly Property MSG_1_DAY As String
        Get
            Return GlobalMessages.Translate("Solo un giorno disponibile per l'utilizzo di ")
        End Get
    End Property
    ''' <summary>
    ''' dd/mm/aaaa is a placeholder for the expiry date, replaced with a short date string as in the
    ''' expired branch of BtnActivation_Click.
    ''' </summary>
    Public ReadOnly Property MSG_EXPIRY As String
        Get
            Return GlobalMessages.Translate("Codice di attivazione temporanea scaduto il dd/mm/aaaa." & vbCrLf &
                                            "Se non si dispone di un codice per l'attivazione definitiva del software" & vbCrLf &
                                            "cliccare sul tasto ""Richiedi Attivazione"" per effettuare la richiesta di attivazione" & vbCrLf &
                                            "via email o contattare direttamente IXDEZO SRL al numero (+39) 0000 123456.")
        End Get
    End Property


#Region "PROPERTY"

    Public Property RestartSystem As Boolean
        Get
            Return restartRequired
        End Get

        Set(value As Boolean)
            restartRequired = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The ID is recomputed from WMI on every load rather than read from settings, so the code
    ''' shown always reflects the current hardware; the saved company and email prefill the request
    ''' fields.
    ''' </summary>
    Private Sub SoftwareActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Inserisce il codice identificativo
        TxbIdCode.Text = GeneraCodiceId()

        ' Inserisce il nome dell'azienda
        TxbFactory.Text = My.Settings.Factory

        ' Inserisce l'indirizzo email
        TxbEmail.Text = My.Settings.Email


        ' Puts the cursor in the company box with its text selected, so typing replaces it.
        Me.ActiveControl = TxbFactory
        TxbFactory.SelectAll()

    End Sub

    Private Sub SoftwareActivation_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Text = GlobalMessages.Translate("Attivazione di ") & My.Application.Info.ProductName & "  -  (" & My.Application.Info.Copyright & ")"

    End Sub

    ''' <summary>
    ''' Alphabet table: each member name is "c" plus one character, and the member's value (0 to 35)
    ''' serves as that character's index, both to encode ID digits and to shift temporary-code
    ''' characters. Reordering members changes every generated ID and code.
    ''' </summary>
    Private Enum IdChar
        cC      '0
        cO
        c0
        cA
        cM
        cY
        cB
        cN
        cZ
        cL
        cX
        c9
        cJ
        cV
        c7
        cK
        cW
        c8
        cI
        cU
        c6
        cG
        cS
        c4
        cH
        cT
        c5
        cF
        cR
        c3
        cD
        cP
        c1
        cE
        cQ
        c2     '35
    End Enum

    ''' <summary>
    ''' Builds the machine identifier in four WMI passes: find the boot disk number, map it to its
    ''' physical drive, read that drive's signature, then read the processor ID. The pieces are
    ''' joined with APPLICATION_ID into 20 characters, each encoded through IdChar, and the result
    ''' is grouped with dashes. GeneraCodiceAttivazione and VerificaCodiceAttivazioneTemporanea both
    ''' take this text as input.
    ''' </summary>
    Public Function GeneraCodiceId() As String

        ' Every query below runs against the local machine's root\cimv2 namespace through this
        ' single scope.
        Dim mgmtScope As New ManagementScope("\\" & System.Environment.MachineName & "\root\cimv2")
        Dim mgmtQuery As New SelectQuery("SELECT * FROM WIN32_OperatingSystem")
        Dim mgmtResults As New ManagementObjectSearcher(mgmtScope, mgmtQuery)

        Dim mgmtObject As ManagementObject
        Dim mgmtProperty As PropertyData

        Dim dummy As String = String.Empty

        ' Fallback kept when the operating system path carries no hard disk and partition
        ' reference.
        Dim bootPartition As String = "Disk #0"

        Dim diskSignature As String = String.Empty
        Dim processorId As String = String.Empty


        ' ricerca la piattaforma di avvio (disk)
        For Each mgmtObject In mgmtResults.Get
            If mgmtObject.Path IsNot Nothing Then

                Dim Path As String = mgmtObject.Path.ToString


                ' Only the first result is examined: without both markers the loop ends and the
                ' default disk stays.
                If Not (Path.Contains("\\Harddisk") And Path.Contains("\\Partition")) Then Exit For

                ' Keeps the text from the Harddisk marker up to the last quote. For a path ending
                ' in \\Harddisk1\\Partition2" this gives \\Harddisk1\\Partition2. The next lines
                ' cut at the last double backslash and drop the marker, leaving 1, so
                ' bootPartition becomes "Disk #1". Non-numeric text leaves the number at 0.
                Path = Path.Substring(Path.IndexOf("\\Harddisk"), Path.LastIndexOf("""") - Path.IndexOf("\\Harddisk"))

                Dim Number As Integer = 0

                Dim s As String = Path.Substring(0, Path.LastIndexOf("\\")).Replace("\\Harddisk", "")

                If IsNumeric(s) Then
                    Number = CInt(s)
                End If

                bootPartition = "Disk #" & Number

                Exit For

            End If
        Next


        mgmtQuery = New SelectQuery("SELECT * FROM WIN32_DiskDriveToDiskPartition")
        mgmtResults = New ManagementObjectSearcher(mgmtScope, mgmtQuery)
        Dim ok As Boolean = False

        ' Each association links a drive (Antecedent) to a partition (Dependent). The quoted key
        ' of each reference is extracted, and the first partition whose key contains bootPartition
        ' hands its drive key to dummy.
        For Each mgmtObject In mgmtResults.Get
            If ok Then Exit For
            Dim antecedent As String = String.Empty

            For Each mgmtProperty In mgmtObject.Properties

                If mgmtProperty.Name = "Antecedent" Then
                    If mgmtProperty.Value IsNot Nothing Then
                        Dim value As String = mgmtProperty.Value.ToString
                        Dim firstIndex As Integer = value.IndexOf("""") + 1
                        Dim lastIndex As Integer = value.LastIndexOf("""")
                        antecedent = value.Substring(firstIndex, lastIndex - firstIndex)
                    End If

                ElseIf mgmtProperty.Name = "Dependent" Then
                    If mgmtProperty.Value IsNot Nothing Then
                        Dim value As String = mgmtProperty.Value.ToString
                        Dim firstIndex As Integer = value.IndexOf("""") + 1
                        Dim lastIndex As Integer = value.LastIndexOf("""")

                        value = value.Substring(firstIndex, lastIndex - firstIndex)
                        If value.Contains(bootPartition) Then
                            ' Uses the Antecedent key read earlier from the same object's property
                            ' list.
                            dummy = antecedent
                            ok = True
                            Exit For
                        End If
                    End If

                End If

            Next

        Next

        ' ricerca il disk signature 
        mgmtQuery = New SelectQuery("SELECT * FROM WIN32_DiskDrive")
        mgmtResults = New ManagementObjectSearcher(mgmtScope, mgmtQuery)
        ok = False
        Dim diskID As String = String.Empty

        For Each mgmtObject In mgmtResults.Get
            If ok Then Exit For
            ' Considers only drives whose WMI path contains the drive key found in the previous
            ' pass.
            If mgmtObject.Path.Path.Contains(dummy) Then

                For Each mgmtProperty In mgmtObject.Properties
                    If mgmtProperty.Name = "DeviceID" Then
                        diskID = mgmtProperty.Value.ToString
                        ' A device ID such as \\.\PHYSICALDRIVE0 becomes PHYSICALDRIVE0, so it can
                        ' be looked for inside dummy below.
                        diskID = diskID.Replace("\", String.Empty).Replace(".", String.Empty)
                    End If
                    If mgmtProperty.Name = "Signature" Then
                        If mgmtProperty.Value IsNot Nothing Then

                            ' For example 12345 becomes 000012345, while a 10-digit value loses
                            ' its first digit.
                            Dim value As String = mgmtProperty.Value.ToString
                            ' completa o tronca la stringa 
                            diskSignature = value.PadLeft(9, "0")
                            ' considera le ultime 9 cifre
                            diskSignature = diskSignature.Substring(diskSignature.Length - 9, 9)

                            ' The search stops only on a drive whose ID appears in dummy and whose
                            ' raw signature has at least five digits; otherwise it continues, and
                            ' diskSignature keeps the last signature read.
                            If dummy.Contains(diskID) And value.Length >= 5 Then
                                ok = True
                                Exit For
                            End If
                        End If

                    End If
                Next

            End If

        Next

        ' se non c'è  impostiamo un codice di default
        If diskSignature = String.Empty Then diskSignature = "999999999"


        ' Recupera l'ID processore
        mgmtQuery = New SelectQuery("SELECT * FROM Win32_Processor")
        mgmtResults = New ManagementObjectSearcher(mgmtScope, mgmtQuery)
        ok = False


        ' Only the first processor reporting a ProcessorId is used.
        For Each mgmtObject In mgmtResults.Get
            If ok Then Exit For

            For Each mgmtProperty In mgmtObject.Properties
                If mgmtProperty.Name = "ProcessorId" Then
                    If mgmtProperty.Value IsNot Nothing Then

                        Dim value As String = mgmtProperty.Value.ToString
                        ' completa o tronca la stringa 
                        value = value.PadLeft(9, "0")
                        ' Takes the first 4 and last 5 characters of the padded value, always
                        ' giving 9 characters; a 16-character ABCDEFGHIJKVWXYZ yields ABCDVWXYZ.
                        processorId = value.Substring(0, 4)
                        processorId = processorId & value.Substring(value.Length - 5, 5)
                        ok = True
                        Exit For
                    End If

                End If
            Next

        Next

        ' se non c'è impostiamo un codice di default
        If processorId = String.Empty Then processorId = "000000000"

        ' ok componiamo l'ID

        Dim id As String = diskSignature & APPLICATION_ID & processorId

        ' convertiamo in esadecimale
        Dim ch As String
        Dim esadecimalId As String = String.Empty

        ' Each character is read as a hex digit (0 to 15) and raised by its position (0 to 19), so
        ' the sum stays within 0 to 34 and names an IdChar member. For example, '5' at index 0
        ' gives 5, member cY, output Y; '0' at index 1 gives 1, member cO, output O.
        For idIndex As Integer = 0 To id.Length - 1
            Try
                Dim esadecimal As Integer = CInt("&H" & id.Chars(idIndex))

                esadecimal += idIndex ' chiave di offset

                ch = System.Enum.GetName(GetType(IdChar), esadecimal).Substring(1, 1)
            Catch
                ' A character that is not a hex digit makes CInt throw and is kept as itself in
                ' lowercase.
                ch = CStr(id.Chars(idIndex))
                ch = ch.ToLower
            End Try

            ' Even positions are appended and odd ones prepended, so the result reads the
            ' odd-position outputs from 19 down to 1, then the even-position outputs 0 to 18; with
            ' the two outputs above the string is OY after index 1.
            If System.Math.IEEERemainder(idIndex, 2) = 0 Then
                esadecimalId &= ch
            Else
                esadecimalId = ch & esadecimalId
            End If

        Next

        ' inseriamo un trattino ogni 5 cifre
        esadecimalId = esadecimalId.Insert(5, "-").Insert(11, "-").Insert(17, "-")

        ' The inserts at 5, 11 and 17, each offset counting earlier dashes, split the 20
        ' characters into XXXXX-XXXXX-XXXXX-XXXXX.
        Return esadecimalId

    End Function

    ''' <summary>
    ''' Derives the permanent code. Separators are stripped and each remaining character yields
    ''' exactly one output character, so a 20-character ID gives a 20-character code. The first two
    ''' decimal digits of each character's Unicode value are subtracted, e.g. 'Y' (89) gives |8-9| =
    ''' 1.
    ''' </summary>
    Public Function GeneraCodiceAttivazione(idCode As String) As String
        idCode = idCode.Replace("-", String.Empty).Replace(".", String.Empty).Replace(" ", String.Empty)

        Dim activationCode As String = String.Empty

        Dim c As Char
        Dim count As Integer
        Dim value As String

        For i As Integer = 0 To idCode.Length - 1
            c = idCode.Chars(i)
            value = AscW(c).ToString
            ' IEEERemainder rounds the quotient to the nearest even number, so this test holds at
            ' positions 1, 5, 9 and so on, giving a letter from Q to Z. Positions 3, 7, 11 and so
            ' on return -1 and fall to the next test.
            If System.Math.IEEERemainder(i, 2) = 1 Then
                count = Math.Abs(Val(value.Chars(0)) - Val(value.Chars(1))) + 81
                activationCode &= ChrW(count)
            ElseIf System.Math.IEEERemainder(i, 3) = 1 Then
                count = Math.Abs(Val(value.Chars(0)) - Val(value.Chars(1))) + 65
                activationCode &= ChrW(count)
            Else
                ' All other positions emit a digit: the difference minus the position's remainder
                ' by 3, made positive. For example, 'Y' at position 0 gives |1-0| = 1.
                count = Math.Abs(Val(value.Chars(0)) - Val(value.Chars(1)))
                Dim p As Integer
                Math.DivRem(i, 3, p)
                activationCode &= Math.Abs(count - p).ToString
            End If
        Next

        Return activationCode

    End Function

    ''' <summary>
    ''' Validates a temporary code in two layers. The code must equal a string rebuilt from the ID,
    ''' with branch outputs rotated relative to GeneraCodiceAttivazione and prefixed with TEMPT.
    ''' Three characters of the typed code are copied into that string at positions the typed code
    ''' itself selects, each copy followed by a shift of all later characters. Those three
    ''' characters carry the expiry date read by ScadenzaAttivazioneTemporanea. Any exception, such
    ''' as an ID shorter than 20 characters, returns False.
    ''' </summary>
    Public Function VerificaCodiceAttivazioneTemporanea(temporaryCode As String, idCode As String) As Boolean

        Try

            If temporaryCode.StartsWith("TEMPT") = False Then
                Return False
            End If


            Dim code As String = String.Empty

            idCode = idCode.Replace("-", String.Empty).Replace(".", String.Empty).Replace(" ", String.Empty)

            Dim c As Char
            Dim count As Integer
            Dim value As String

            For i As Integer = 0 To idCode.Length - 1
                c = idCode.Chars(i)
                value = AscW(c).ToString
                count = 0
                If System.Math.IEEERemainder(i, 2) = 1 Then
                    count = Math.Abs(Val(value.Chars(0)) - Val(value.Chars(1))) + 65
                    code &= ChrW(count)
                ElseIf System.Math.IEEERemainder(i, 3) = 1 Then
                    count = Math.Abs(Val(value.Chars(0)) - Val(value.Chars(1)))
                    Dim p As Integer
                    Math.DivRem(i, 3, p)
                    code &= Math.Abs(count - p).ToString
                Else
                    count = Math.Abs(Val(value.Chars(0)) - Val(value.Chars(1))) + 81
                    code &= ChrW(count)
                End If
            Next

            ' Keeps characters 5 to 19 of the rebuilt string behind the prefix, so the result has
            ' 20 characters and the typed characters at 5, 6 and 7 must match it.
            code = "TEMPT" & code.Substring(5, 15)

            Dim s As Integer = 8

            Dim r, r1, r2 As Integer
            Dim ch As String

            ' The first copy position is 8 plus the IdChar index of typed character 5 divided by
            ' 10, i.e. 8 to 11; a character with index 23 adds 2, giving 10.
            r = 8

            r1 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(5))
            r1 = r1 \ 10
            r += r1

            r2 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(r))

            ' The character at r is copied from the typed code without checking; its index r2 then
            ' shifts every later character forward in IdChar order.
            code = code.Remove(r, 1).Insert(r, temporaryCode(r))


            For x As Integer = r + 1 To code.Length - 1
                ch = code.Chars(x)
                s = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & ch)
                s += r2
                ' Sums above 35 wrap by subtracting 35, so 36 maps to index 1.
                If s > 35 Then
                    s -= 35
                End If
                ch = [Enum].GetName(GetType(IdChar), s).Substring(1, 1)
                code = code.Remove(x, 1).Insert(x, ch)
            Next

            r1 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(6))
            r1 = r1 \ 10
            ' Each later copy position lies 1 to 4 past the previous one, driven by typed
            ' characters 6 and then 7, so all three positions stay within 8 to 19.
            r += r1 + 1

            Dim g1 As Integer = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(r))

            code = code.Remove(r, 1).Insert(r, temporaryCode(r))

            ' This shift is applied on top of the first one for every position after the second
            ' copy; the third round below stacks once more.
            For x As Integer = r + 1 To code.Length - 1
                ch = code.Chars(x)
                s = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & ch)
                s += g1
                If s > 35 Then
                    s -= 35
                End If
                ch = [Enum].GetName(GetType(IdChar), s).Substring(1, 1)
                code = code.Remove(x, 1).Insert(x, ch)
            Next


            r1 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(7))
            r1 = r1 \ 10
            r += r1 + 1

            Dim g2 As Integer = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(r))

            code = code.Remove(r, 1).Insert(r, temporaryCode(r))

            For x As Integer = r + 1 To code.Length - 1
                ch = code.Chars(x)
                s = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & ch)
                s += g2
                If s > 35 Then
                    s -= 35
                End If
                ch = [Enum].GetName(GetType(IdChar), s).Substring(1, 1)
                code = code.Remove(x, 1).Insert(x, ch)
            Next

            ' The codes are equal only if every non-copied character matches after all three
            ' shifts.
            If temporaryCode = code Then
                Return True
            Else
                Return False
            End If

        Catch
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Reads back the IdChar indexes at the three positions VerificaCodiceAttivazioneTemporanea
    ''' computes the same way: month first, then day, then year after 2000. Nothing is validated
    ''' here, so callers verify the code first.
    ''' </summary>
    Public Function ScadenzaAttivazioneTemporanea(temporaryCode As String) As Date

        Dim r, r1, g, m, a As Integer

        g = 8

        r1 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(5))
        r1 = r1 \ 10
        g += r1

        m = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(g))

        r1 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(6))
        r1 = r1 \ 10
        g += r1 + 1

        r = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(g))

        r1 = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(7))
        r1 = r1 \ 10
        g += r1 + 1

        a = Array.IndexOf([Enum].GetNames(GetType(IdChar)), "c" & temporaryCode(g))

        ' Builds month/day/year text, e.g. indexes 5, 20 and 25 give "5/20/2025"; Date.Parse
        ' interprets it using the current culture's date order.
        Dim LaData As Date = Date.Parse(m & "/" & r & "/" & "20" & a)

        Return LaData

    End Function

    ''' <summary>
    ''' Tries the permanent code first, then a temporary one. Whichever is accepted is saved to
    ''' My.Settings before closing, so RegistraSW_FormClosed can re-check it.
    ''' </summary>
    Private Sub BtnActivation_Click(sender As Object, e As EventArgs) Handles BtnActivation.Click

        Dim ActivationCode As String = GeneraCodiceAttivazione(TxbIdCode.Text)

        If TxbActivationCode.Text <> String.Empty Then

            ' The fixed-code alternative also stores the computed permanent code, so later checks
            ' treat it as a normal activation.
            If (TxbActivationCode.Text = "YOUR_MASTER_ACTIVATION_CODE" And TxbFactory.Text = "tecnico") Or TxbActivationCode.Text = ActivationCode Then

                My.Settings.ActivationCode = ActivationCode
                My.Settings.Save()
                Me.Close()
                Exit Sub

            ElseIf VerificaCodiceAttivazioneTemporanea(TxbActivationCode.Text, TxbIdCode.Text) Then

                Dim scad As Date = ScadenzaAttivazioneTemporanea(TxbActivationCode.Text)

                ' Both sides are reduced to dates, so a code expiring today is still accepted.
                Dim d1 As Date = scad.Date
                Dim d2 As Date = Now.Date

                ' confronta la data di scadenza con la data attuale
                If d1 >= d2 Then

                    ' salva il codice di attivazione
                    My.Settings.ActivationCode = TxbActivationCode.Text
                    My.Settings.Save()

                    ' data scadenza
                    d2 = scad.Date
                    ' data attuale
                    Dim span As TimeSpan = d2.Subtract(Now.Date)

                    ' The day count includes today: expiry tomorrow gives span 1 and reports 2
                    ' days, while expiry today gives 0 and switches to the one-day text.
                    Dim message As String = GlobalMessages.Translate(" disponibile in prova gratuita per un periodo di NN giorni.").Replace("NN", CStr(span.Days + 1))
                    If span.Days = 0 Then
                        message = GlobalMessages.Translate(" disponibile in prova gratuita solo per un giorno.")
                    End If

                    MsgBox(vbCrLf & My.Application.Info.ProductName & message & vbCrLf & " ", MsgBoxStyle.Information)

                    Me.Close()

                    Exit Sub

                Else

                    ' attivazione temporanea scaduta
                    Dim d As New Date(scad.Year, scad.Month, scad.Day)
                    ' The date placeholder is replaced with the expiry in the current culture's
                    ' short date format.
                    MsgBox(GlobalMessages.Translate("Codice di attivazione temporanea scaduto il dd/mm/aaaa." & vbCrLf &
                                            "Se non si dispone di un codice per l'attivazione definitiva del software" & vbCrLf &
                                            "cliccare sul tasto ""Richiedi Attivazione"" per effettuare la richiesta di attivazione" & vbCrLf &
                                            "via email o contattare direttamente IXDEZO SRL al numero (+39) 0000 123456.").Replace("dd/mm/aaaa", d.ToShortDateString), MsgBoxStyle.Exclamation)

                    Exit Sub

                End If

            Else

                ' Only codes failing both checks are counted. The first two failures show a plain
                ' error, the third adds a warning, and any later one opens ShowPoliceWomen.
                attempts += 1

                ' controllo attacchi
                If attempts < 3 Then
                    ' MOSTRA UN MESSAGGIO DI ERRORE
                    MsgBox(GlobalMessages.Translate("Codice di attivazione errato!"), MsgBoxStyle.Exclamation)

                    Exit Sub

                ElseIf attempts = 3 Then

                    ' MOSTRA UN MESSAGGIO DI ERRORE
                    MsgBox(GlobalMessages.Translate("Codice di attivazione errato!") & vbCrLf & vbCrLf &
                           GlobalMessages.Translate("E' il 3° tentativo di attivazione irregolare" & vbCrLf &
                           "stiamo per contattare la  GUARDIA DI FINANZA!"), MsgBoxStyle.Exclamation)

                    Exit Sub

                ElseIf attempts > 3 Then

                    ShowPoliceWomen()
                    Exit Sub

                End If

            End If



        Else

            ' An empty box counts as no attempt.
            MsgBox(GlobalMessages.Translate("Inserire il Codice di Attivazione nell'apposita casella per attivare il programma." & vbCrLf &
                "Se non si dispone del Codice di Attivazione cliccare su ""Richiedi Attivazione"" per effettuare la richiesta via email" & vbCrLf &
                "o contattare direttamente IXDEZO SRL al numero (+39) 0000 123456."), MsgBoxStyle.Information)

        End If

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs before FormClosed, so the values set here are included when that handler calls
    ''' My.Settings.Save.
    ''' </summary>
    Private Sub RegistraSW_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        My.Settings.Factory = TxbFactory.Text
        My.Settings.Email = TxbEmail.Text

    End Sub

    ''' <summary>
    ''' Re-checks the stored code rather than the typed one, so closing without entering anything
    ''' still re-evaluates an earlier activation. A permanent match restarts the application, or
    ''' reboots when RestartSystem is set. A valid unexpired temporary code causes a reboot only
    ''' when RestartSystem is set. Anything else shows the not-activated message.
    ''' </summary>
    Private Sub RegistraSW_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' The dialog disappears before the final message boxes appear.
        Me.Hide()

        If My.Settings.ActivationCode = GeneraCodiceAttivazione(TxbIdCode.Text) Then
            If restartRequired Then
                MsgBox(My.Application.Info.ProductName & GlobalMessages.Translate(" ATTIVATO!") & vbCrLf & vbCrLf &
                       GlobalMessages.Translate("Il computer sarà riavviato automaticamente, chiudere tutte le applicazioni aperte prima di confermare."), MsgBoxStyle.Information)
                ' -r restarts Windows and -t 0 removes the delay; this runs once the user closes
                ' the message.
                Shell("shutdown -r -t 0", AppWinStyle.MinimizedFocus)
            Else
                MsgBox(My.Application.Info.ProductName & GlobalMessages.Translate(" ATTIVATO!"), MsgBoxStyle.Information)
                My.Settings.Save()
                ' Save runs before Application.Restart so the new process reads the stored code.
                Application.Restart()
            End If

        Else

            ' VERIFICA CODICE DI ATTIVAZIONE TEMPORANEO
            If VerificaCodiceAttivazioneTemporanea(My.Settings.ActivationCode, TxbIdCode.Text) Then

                Dim scad As Date = ScadenzaAttivazioneTemporanea(My.Settings.ActivationCode)
                Dim d1 As Date = scad.Date
                Dim d2 As Date = Now.Date

                ' confronta la data di scadenza con la data attuale
                If d1 >= d2 Then
                    If restartRequired Then
                        MsgBox(GlobalMessages.Translate("Il computer sarà riavviato automaticamente, chiudere tutte le applicazioni aperte prima di confermare."), MsgBoxStyle.Information)
                        Shell("shutdown -r -t 0", AppWinStyle.MinimizedFocus)
                    End If
                Else
                    MsgBox(GlobalMessages.Translate("SOFTWARE NON ATTIVATO."), MsgBoxStyle.Information)
                    Exit Sub
                End If
            Else
                ' codice di attivazione temporaneo non corretto
                MsgBox(GlobalMessages.Translate("SOFTWARE NON ATTIVATO."), MsgBoxStyle.Information)
                Exit Sub
            End If

        End If

    End Sub

    Private Sub BtnEmailRequest_Click(sender As Object, e As EventArgs) Handles BtnEmailRequest.Click

        ' Checks run in order: network, address format, then non-blank company and email; each
        ' failure shows its own message.
        If My.Computer.Network.IsAvailable Then

            If EmailAddressCheck(TxbEmail.Text) Then

                If TxbFactory.Text.Replace(" ", String.Empty) <> String.Empty And TxbEmail.Text.Replace(" ", String.Empty) <> String.Empty Then

                    Me.Cursor = Cursors.WaitCursor

                    Dim emailTo As String = GlobalMessages.Translate("attivazione@activation.example")
                    Dim subject As String = GlobalMessages.Translate("Richiesta codice di attivazione")
                    Dim body As String = "****************************************" & vbCr & vbLf &
                        "Software:   " & My.Application.Info.ProductName & vbCr & vbLf &
                        "****************************************" & vbCr & vbLf &
                        "Company:    " & TxbFactory.Text & vbCr & vbLf &
                        "Email:      " & TxbEmail.Text & vbCr & vbLf &
                        "****************************************" & vbCr & vbLf &
                        "ID CODE:    " & TxbIdCode.Text & vbCr & vbLf &
                        "****************************************" & vbCr & vbLf


                    ' The user's address is both sender and reply address; if sending fails, a
                    ' mailto link with the same text is opened instead.
                    Dim inviato As Boolean = SendEmail(TxbEmail.Text, emailTo, subject, body)

                    If inviato Then

                        MsgBox(GlobalMessages.Translate("Richiesta inviata con successo." & vbCrLf &
                                                        "Il codice di attivazione vi sarà comunicato al più presto da IXDEZO SRL."), MsgBoxStyle.Information)

                    Else
                        Try
                            ' Line breaks become %0d for the mailto URL; if no mail handler can be
                            ' started, the exception leads to the contact message.
                            Process.Start("mailto:" & emailTo & "?subject=" & subject & "&body=" & body.Replace(vbCrLf, "%0d"))

                        Catch

                            MsgBox(GlobalMessages.Translate("Impossibile inviare la richiesta di attivazione tramite posta elettronica." & vbCrLf &
                                                            "Contattare IXDEZO SRL al numero (+39) 0000 123456 per ottenere il codice di attivazione."), MsgBoxStyle.Information)
                        End Try

                    End If

                    ' The cursor is restored after either sending path.
                    Me.Cursor = Cursors.Default

                Else
                    MsgBox(GlobalMessages.Translate("Inserire i dati richiesti nelle caselle ""Ragione sociale"" e ""Email""."), MsgBoxStyle.Information)
                End If

            Else
                MsgBox(GlobalMessages.Translate("L'indirizzo di posta elettronica inserito non è corretto."), MsgBoxStyle.Information)
                TxbEmail.Focus()
                TxbEmail.SelectAll()
            End If

        Else
            MsgBox(GlobalMessages.Translate("Connessione a internet non disponibile." & vbCrLf &
                                            "Contattare IXDEZO SRL al numero (+39) 0000 123456 per ottenere il codice di attivazione."), MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Sends the request as HTML over SSL with its own account credentials. Any exception, whether
    ''' from parsing an address or from sending, becomes False, so the caller can fall back to
    ''' mailto.
    ''' </summary>
    Private Function SendEmail(from As String, mailto As String, subject As String, body As String) As Boolean

        Try

            Dim message As New MailMessage
            Dim Credentials As New Net.NetworkCredential(GlobalMessages.Translate("attivazione@activation.example"), "YOUR_SMTP_PASSWORD")
            Dim smtp As New SmtpClient("smtp.activation.example")

            smtp.UseDefaultCredentials = False
            smtp.Credentials = Credentials
            smtp.EnableSsl = True

            message.IsBodyHtml = True
            message.From = New MailAddress(from)
            message.To.Add(mailto)
            message.Subject = subject
            ' Spaces become &nbsp; and CRLF becomes <BR>, so the asterisk rows and aligned labels
            ' keep their layout in HTML.
            message.Body = "<font color=black size=3 face=Courier New>" _
                & body.Replace(" ", "&nbsp;").Replace(vbCrLf, "<BR>") & "</font>"
            message.ReplyToList.Add(New MailAddress(from))

            smtp.Send(message)

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean

        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@" _
        & "[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"

        If Regex.Match(emailAddress, pattern).Success Then

            Return True
        Else
            Return False

        End If

    End Function

    Private Sub TxbActivationCode_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbActivationCode.KeyDown

        If TxbActivationCode.Text = String.Empty Then
            TxbActivationCode.SelectionStart = 0
        End If


        ' Enter submits the code as if the button were pressed; SuppressKeyPress keeps the key
        ' from reaching the text box.
        If e.KeyData = Keys.Enter Then
            BtnActivation_Click(sender, e)
            e.SuppressKeyPress = True
        End If


    End Sub

    Private Sub TxbFactory_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbFactory.KeyDown

        ' Enter moves to the email box if it is blank; otherwise it goes to the request button
        ' when the company is filled, or to the activation box when it is not.
        If e.KeyData = Keys.Enter Then

            If TxbEmail.Text.Replace(" ", String.Empty) <> String.Empty Then

                If TxbFactory.Text.Replace(" ", String.Empty) <> String.Empty Then
                    BtnEmailRequest.Focus()
                Else
                    TxbActivationCode.Focus()
                End If

            Else

                TxbEmail.Focus()
            End If

            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub TxbEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbEmail.KeyDown

        ' Enter goes to the activation box when the email is blank or both fields are filled; an
        ' email with a blank company shows a prompt and returns focus to the company box.
        If e.KeyData = Keys.Enter Then

            If TxbEmail.Text.Replace(" ", String.Empty) <> String.Empty Then

                If TxbFactory.Text.Replace(" ", String.Empty) <> String.Empty Then
                    TxbActivationCode.Focus()
                Else
                    MsgBox(GlobalMessages.Translate("Inserire il proprio nominativo o ragione sociale nell'apposita casella di testo."), MsgBoxStyle.Information)
                    TxbFactory.Focus()
                End If

            Else

                TxbActivationCode.Focus()
            End If

            e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' Masks the activation box while the company text equals the special value also tested in
    ''' BtnActivation_Click. Leaving that value clears a masked entry before unmasking, so hidden
    ''' text is never revealed.
    ''' </summary>
    Private Sub TxbFactory_TextChanged(sender As Object, e As EventArgs) Handles TxbFactory.TextChanged

        'ogni carattere appare come: *
        If TxbFactory.Text = "tecnico" Then
            TxbActivationCode.PasswordChar = "*"
        Else
            If TxbActivationCode.PasswordChar = "*" Then TxbActivationCode.Text = String.Empty
            'RESET 
            TxbActivationCode.PasswordChar = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Relabels the activation button as a trial whenever the text begins with TEMP; nothing
    ''' changes while GlobalMessages.Translate.Count is zero.
    ''' </summary>
    Private Sub TxbActivationCode_TextChanged(sender As Object, e As EventArgs) Handles TxbActivationCode.TextChanged

        If GlobalMessages.Translate.Count > 0 Then
            If TxbActivationCode.Text.StartsWith("TEMP") Then
                BtnActivation.Text = GlobalMessages.Translate("Prova  software")
            Else
                BtnActivation.Text = GlobalMessages.Translate("Attiva  Software")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a modal dialog in code, reusing this form's title and background image and
    ''' PictureBox1's image. The button is both CancelButton and DialogResult.Cancel, so the button
    ''' or Esc closes it.
    ''' </summary>
    Private Sub ShowPoliceWomen()

        Beep()

        Dim frm As New Form With {.Text = Me.Text, .ShowIcon = False, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False,
                                  .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(500, 423),
                                  .BackgroundImageLayout = ImageLayout.Zoom, .BackgroundImage = Me.BackgroundImage}

        Dim btn As New Button With {.Text = GlobalMessages.Translate("Mi arrendo"), .Size = New Size(100, 31), .Location = New Point(360, 337)}
        frm.CancelButton = btn
        btn.DialogResult = DialogResult.Cancel

        Dim lbl As New Label With {.AutoSize = False, .Size = New Size(155, 180), .Location = New Point(335, 145),
                                   .TextAlign = ContentAlignment.TopCenter,
                                   .BackColor = Color.Transparent, .Font = New Font("Arial", 14, FontStyle.Regular),
                                   .Text = GlobalMessages.Translate("TI  DICHIARO  " & vbCrLf &
                                                                   "IN  " & vbCrLf &
                                                                   "ARRESTO!!" & vbCrLf & vbCrLf & "Hai superato il " & vbCrLf & "3° tentativo di " & vbCrLf & "attivazione irregolare")}

        Dim pic As New PictureBox With {.Size = New Size(100, 100), .Location = New Point(360, 32), .Image = PictureBox1.Image}
        frm.Controls.Add(btn)
        frm.Controls.Add(lbl)
        frm.Controls.Add(pic)
        frm.ShowDialog()

    End Sub

End Class
