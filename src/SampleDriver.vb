' Runs a Windows Forms test driver for sending sample transactions through the Paymentech
' IPOSTransaction object. On load it lists the .ipt sample files and fills the lookup table that
' maps control bytes to bracketed mnemonics such as [STX]. The user loads a file's text into the
' input box and sets the terminal, merchant, method and credentials. cmdTest_Click then turns that
' text into bytes with StringToArray and sends them. It shows the response bytes as text through
' ArrayToString. Both conversions read the shared ByteConverter table, so SampleDriver_Load must
' fill it before any test runs.
#Region "Imports statements"
Imports Paymentech
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
#End Region
#Region "SampleDriver class definition"
Friend Class SampleDriver
    Inherits System.Windows.Forms.Form

#Region "Declaration of Enums, Structures, Constants and Global variables"
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' INTERNAL STRUCTURE
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Structure ByteConversion
        ''' <summary>
        ''' Raw control byte that is sent or received for this table entry.
        ''' </summary>
        Dim ByteVal As Byte
        ''' <summary>
        ''' Mnemonic written between the brackets in the editable text, for example "STX" for [STX].
        ''' </summary>
        Dim StringVal As String
    End Structure

    ''' <summary>
    ''' Name of the environment variable that TestfileDir reads, not a path itself.
    ''' </summary>
    Private Const PAYMENTECH_HOME As String = "PAYMENTECH_HOME"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' GLOBAL VARIABLES
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim ByteConverter(3) As ByteConversion

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CONSTANTS
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Const BYTE_START As String = "["
    ''' <summary>
    ''' StringToArray treats every character from BYTE_START up to this one as a single mnemonic,
    ''' not as literal bytes.
    ''' </summary>
    Private Const BYTE_END As String = "]"

    ''' <summary>
    ''' ASCII control codes that ByteConverter pairs with their mnemonics in SampleDriver_Load.
    ''' </summary>
    Private Const NUL As Short = 0
    Private Const STX As Short = 2
    Private Const FS As Short = 28
    Private Const ETX As Short = 3
#End Region

#Region "Define Default Instance and Main() in Global Scope"
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for the UI thread.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Runs the form's default instance, so the form's Load event fires before any user action.
        System.Windows.Forms.Application.Run(My.Forms.SampleDriver)
    End Sub
#End Region

#Region "Declaration of Private methods"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Function:   TestfileDir
    ' Purpose:    Return the file directory containing IPT files
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function TestfileDir() As String
        ' Environ returns an empty string when the variable is not set, and LoadFiles then falls
        ' back to the application directory.
        TestfileDir = Environ(PAYMENTECH_HOME)
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:      LoadFiles
    ' Purpose:  Load .ipt files from the test file directory. If it doesn't exist
    '           use the application directory.
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LoadFiles(ByRef sDir As String)
        Dim sFileName As String
        Dim sPath As String

        ' For example, sDir "C:\pt" lists files matching "C:\pt\samples\bin\*.ipt".
        If Len(sDir) > 0 Then
            sPath = sDir + "\samples\bin"
            sFileName = Dir(sDir + "\samples\bin\*.ipt")
        Else
            sPath = My.Application.Info.DirectoryPath
            sFileName = Dir(My.Application.Info.DirectoryPath & "\*.ipt")
        End If
        ' Dir with a pattern returns the first match, and each later Dir() call returns the next
        ' one. The empty string ends the list.
        Do While sFileName <> ""
            ' Stores the full path, because cmdEdit_Click opens the file straight from the combo
            ' box text.
            cmbFiles.Items.Add(sPath + "\" + sFileName)
            sFileName = Dir()
        Loop
        If cmbFiles.Items.Count > 0 Then cmbFiles.SelectedIndex = 0
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Function: StringToByte
    ' Purpose:  Convert a string to a byte based on the ByteConverter structure
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function StringToByte(ByRef sCode As String) As Byte
        Dim x As Int32

        ' Any mnemonic not in the table becomes 0, so "[XYZ]" is sent the same as "[NUL]".
        StringToByte = 0
        For x = LBound(ByteConverter) To UBound(ByteConverter)
            If ByteConverter(x).StringVal = sCode Then
                StringToByte = ByteConverter(x).ByteVal
                Exit For
            End If
        Next
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:    StringToArray
    ' Purpose:  Convert a string to an array of bytes
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub StringToArray(ByRef sText As String, ByRef data() As Byte)
        Dim x, y As Int32
        Dim sCode As String
        Dim c

        x = 1
        y = 0
        ' Each character gives at most one byte, so Len+1 slots are always enough. The array is
        ' trimmed at the end.
        ReDim data(Len(sText))
        Do While x <= Len(sText)
            c = Mid(sText, x, 1)
            x = x + 1

            ' For example, "A[STX]B" gives 65, 2, 66, and the bracketed run makes up one byte.
            If c = BYTE_START Then
                sCode = ""
                c = Mid(sText, x, 1)
                x = x + 1
                ' Stops at the closing bracket or when Mid runs past the end, so an unclosed
                ' "[STX" still uses everything after the bracket as the code.
                Do While c <> BYTE_END AndAlso c <> ""
                    sCode = sCode & c
                    c = Mid(sText, x, 1)
                    x = x + 1
                Loop
                data(y) = StringToByte(sCode)
            Else
                ' Asc gives the character's code, which is stored as a byte.
                data(y) = Asc(c)
            End If
            y = y + 1
        Loop
        ' Trims to the y bytes actually produced. For "A[STX]B", y is 3, so data becomes 0..2.
        ReDim Preserve data(y - 1)
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Function: ByteToString
    ' Purpose:  Convert a byte to a string based on the ByteConverter structure
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function ByteToString(ByVal bByte As Byte) As String
        Dim x As Int32

        For x = LBound(ByteConverter) To UBound(ByteConverter)
            ' Reverse of StringToByte. For example, byte 28 comes back as "[FS]".
            If ByteConverter(x).ByteVal = bByte Then
                ByteToString = BYTE_START & ByteConverter(x).StringVal & BYTE_END
                Exit Function
            End If
        Next
        ' Bytes with no mnemonic are shown as the character itself.
        ByteToString = Chr(bByte)
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Function: ArrayToString
    ' Purpose:  Converts an array of bytes into a string
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function ArrayToString(ByRef data) As String
        Dim x As Int32

        For x = LBound(data) To UBound(data)
            ' Builds the text by appending each byte's display form in order.
            ArrayToString = ArrayToString & ByteToString(data(x))
        Next
    End Function

#End Region

#Region "Declaration of Event Handlers"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:      chkUseConfig_CheckStateChanged
    ' Purpose:  Enable the user name and password fields when the config is not used
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub chkUseConfig_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkUseConfig.CheckStateChanged
        If chkUseConfig.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            txtUsername.Enabled = True
            txtPassword.Enabled = True
            ' Copies the terminal ID box's color so the enabled fields look like the other
            ' editable boxes.
            txtUsername.BackColor = txtTerminalID.BackColor
            txtPassword.BackColor = txtTerminalID.BackColor
        Else
            txtUsername.Enabled = False
            txtPassword.Enabled = False
            txtUsername.BackColor = Me.BackColor
            txtPassword.BackColor = Me.BackColor
        End If
    End Sub

    Private Sub cmbMethod_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbMethod.SelectedIndexChanged
        ' SLM has no transaction type or first-in-batch choice here, so those controls are
        ' disabled. cmdTest_Click still reads their current values.
        If cmbMethod.Text = "SLM" Then
            cmbTransactionType.Enabled = False
            chkFirstInBatch.Enabled = False
        Else
            cmbTransactionType.Enabled = True
            chkFirstInBatch.Enabled = True
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:      cmdEdit_Click
    ' Purpose:  Load the file the user selected from the Samples subdirectory
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
        On Error GoTo EditError

        ' Uses file number 2. The error path closes the same number so the file is not left open.
        FileOpen(2, cmbFiles.Text, OpenMode.Input)
        ' Reads the whole file as one string by asking for FileLen characters.
        txtInput.Text = InputString(2, FileLen(cmbFiles.Text))
        FileClose(2)
        Exit Sub
EditError:
        MsgBox("Error while loading " & cmbFiles.Text & " with following exception [ " & Err.Description & " ]")
        FileClose(2)
        ' After a failed load, selects the first file again.
        If cmbFiles.Items.Count > 0 Then cmbFiles.SelectedIndex = 0
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:      cmdTest_Click
    ' Purpose:  Put together the input string, send it, and receive the output
    '           if successful. Else, inform the user of the error
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTest.Click
        Dim oIPOS As New IPOSTransaction
        Dim oResp As IPOSResponse
        Dim data() As Byte
        Dim Response

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The handler is set after the wait cursor, so every error path shows a message and
        ' restores the cursor.
        On Error GoTo TestError
        txtOutput.Text = ""

        ' An empty input would give an empty byte array, so the test stops here and restores the
        ' cursor itself.
        If Len(txtInput.Text) = 0 Then
            MsgBox("Load the transaction before running the test")
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' Turns the bracketed text into the raw bytes to send.
        StringToArray(txtInput.Text, data)

        oIPOS.TerminalID = txtTerminalID.Text
        oIPOS.MerchantID = txtMerchantID.Text
        ' Indeterminate counts as true; only Unchecked gives False.
        oIPOS.FirstInBatch = Not (chkFirstInBatch.CheckState = System.Windows.Forms.CheckState.Unchecked)
        ' Passes the numeric value stored with the selected list item, such as 1 for Stateless or
        ' 2 for Statefull.
        oIPOS.TransactionType = GetItemData(Me.cmbTransactionType, Me.cmbTransactionType.SelectedIndex)
        ' Default sends 99, HCS 0, TCS 1 and SLM 2, as set in SampleDriver_Load.
        oIPOS.method = GetItemData(Me.cmbMethod, Me.cmbMethod.SelectedIndex)

        ' When the config box is checked, the username and password fields are left unset on the
        ' transaction.
        If Me.chkUseConfig.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            oIPOS.Username = txtUsername.Text
            oIPOS.Password = txtPassword.Text
        End If

        If cmbMethod.Text = "SLM" Then
            ' SLM Mode data is terminated by a carriage return
            ReDim Preserve data(UBound(data) + 1)
            ' Byte 13 is the carriage return added after the last converted byte.
            data(UBound(data)) = 13
        End If

        oResp = oIPOS.Process(data)
        ' Copies the response bytes before they are converted for display.
        Response = CopyArray(oResp.Data)

        ' The error string is shown only on failure; success shows the decoded response with
        ' control bytes in bracket form.
        If oResp.Error Then
            MsgBox(oResp.ErrorString)
        Else
            txtOutput.Text = ArrayToString(Response)
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub
TestError:
        MsgBox(Err.Description)
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:      cmdExit_Click
    ' Purpose:  Exit the sample application
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        ' FileClose with no arguments closes every file opened with FileOpen.
        FileClose()
        Me.Close()
        End
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Sub:      SampleDriver_Load
    ' Purpose:  Initialize some controls on the form and create a structure used
    '           to convert byte to string
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub SampleDriver_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Lists the sample files first, so cmbFiles has a selection before the user can press
        ' Edit.
        LoadFiles(TestfileDir())
        cmbTransactionType.Items.Add(New ListBoxItem("Stateless", 1))
        cmbTransactionType.Items.Add(New ListBoxItem("Statefull", 2))
        If cmbTransactionType.Items.Count > 0 Then cmbTransactionType.SelectedIndex = 0
        ' These numbers are what GetItemData returns to cmdTest_Click for the method.
        cmbMethod.Items.Add(New ListBoxItem("Default", 99))
        cmbMethod.Items.Add(New ListBoxItem("HCS", 0))
        cmbMethod.Items.Add(New ListBoxItem("TCS", 1))
        cmbMethod.Items.Add(New ListBoxItem("SLM", 2))
        ' Selects Default, so the method sent is 99 until the user changes it.
        cmbMethod.SelectedIndex = 0

        ' Fills the table that StringToArray and ArrayToString search. Without it, mnemonics would
        ' not match and bytes would show as raw characters.
        ByteConverter(0).ByteVal = NUL
        ByteConverter(0).StringVal = "NUL"
        ByteConverter(1).ByteVal = STX
        ByteConverter(1).StringVal = "STX"
        ByteConverter(2).ByteVal = FS
        ByteConverter(2).StringVal = "FS"
        ByteConverter(3).ByteVal = ETX
        ByteConverter(3).StringVal = "ETX"
    End Sub
#End Region
End Class
#End Region
