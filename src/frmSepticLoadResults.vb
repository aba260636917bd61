Option Strict Off
Option Explicit On 
Imports System.IO
Public Class frmSepticLoadResults

    Public Sub New(ByVal appNumberValue As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Call InitProgram()

        'Load the Docs list box with the file names
        appNum = appNumberValue
        Me.Text &= appNum
        Call LoadListbox()

    End Sub

    ''' <summary>
    ''' This constructor loads neither the settings nor the list.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private m_strINIFile As String
    Private m_strDocPath As String
    Private appNum As String
    Private filePaths As New ArrayList

#Region "Api Declarations"

    ' ****************************************************
    '   Used to open .ini file for necessary information    
    ' ****************************************************
    Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lnReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

#End Region

    Public Function sGetINI(ByVal sINIFile As String, ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String) As String
        ' ***************************************************
        '   Used to open and read the specified ini file
        ' ****************************************************
        Dim lResult As Integer
        Dim sTemp As String

        sTemp = Space(255)
        lResult = GetPrivateProfileString(sSection, sKey, sDefault, sTemp, 255, sINIFile)
        ' The API returns the count of characters copied, without the terminating null, so this
        ' trims the space padding. Values longer than 254 characters come back cut short.
        sGetINI = sTemp.Substring(0, lResult)

    End Function

    Public Sub InitProgram()
        ' ****************************************************
        '   Used to load the ini file and other necessary
        '   information for the program.
        ' ****************************************************

        'set the .ini file value
        m_strINIFile = System.Windows.Forms.Application.StartupPath + "\sdm.ini"
        'Initialize the path for the .doc files
        m_strDocPath = sGetINI(m_strINIFile, "Settings", "DOCLocation", "?")

        'Error Checking
        If m_strDocPath = "?" Then
            ' "?" is the default that is returned when the settings key is absent.
            MsgBox("Documents path not found.", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Error")
            Exit Sub
        Else

        End If

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        'gets the selected file for opening
        Dim document As String
        Dim index As Integer = lstOpen.SelectedIndex

        ' Dir gives an empty string when the file is missing, which stops Process.Start from being
        ' called.
        document = Dir(filePaths(index))

        'Only do this if a file was actually opened
        If (document <> "") Then

            ' Off Windows, Mono's shell execute never reaches the desktop's opener, so it is named.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start("xdg-open", """" & filePaths(index) & """")
            Else
                Process.Start(filePaths(index))
            End If

            'close the window being used
            Me.Close()
        Else
            MsgBox("File does not exist." & vbCrLf & "Please select a different file.", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Error")
            lstOpen.Focus()

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Cancel any actions and close the window
        Me.Close()
    End Sub

    Private Sub lstOpen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOpen.SelectedIndexChanged
        ' Open stays disabled until an item has been chosen.
        btnOpen.Enabled = True
    End Sub

    Public Function DesiredTask(ByVal filename As String) As String
        Dim taskCode As String
        Dim taskName As String

        ' An unmatched code returns Nothing, so the list entry shows only the date and time.
        taskCode = Mid(filename, 29, 2)
        If taskCode = "ra" Then
            taskName = "Required Acreage"
        ElseIf taskCode = "nc" Then
            taskName = "Nitrate-Nitrogen Concentration"
        ElseIf taskCode = "fa" Then
            taskName = "Maximum Floor Area"
        ElseIf taskCode = "mp" Then
            taskName = "Maximum Number of People"
        ElseIf taskCode = "mf" Then
            taskName = "Maximum Flow"
        Else

        End If


        Return taskName


    End Function

    Private Sub LoadListbox()

        ' The ninth character of the number is dropped, so "ABCDEFGH-IJ" reads "ABCDEFGHIJ.txt".
        ' The folder setting is joined without a separator, so it must end with one.
        Dim strFilePath As String = m_strDocPath & Mid(appNum, 1, 8) & Mid(appNum, 10) & ".txt"

        If File.Exists(strFilePath) Then
            Dim fi As New FileStream(strFilePath, FileMode.Open, FileAccess.Read)
            Dim l As String ' To store each line
            Dim f As New StreamReader(fi)

            While f.Peek <> -1
                l = f.ReadLine

                ' Characters 15 to 28 of each index line are digits shown in the form xx/xx/xxxx
                ' xx:xx:xx, and characters 29 and 30 hold the task code.
                lstOpen.Items.Add(Mid(l, 15, 2) & "/" & Mid(l, 17, 2) & "/" & Mid(l, 19, 4) & " " & Mid(l, 23, 2) & ":" & Mid(l, 25, 2) & ":" & Mid(l, 27, 2) & " " & DesiredTask(l))
                ' This list is kept parallel with the list box, because btnOpen reads both by the
                ' same index.
                filePaths.Add(m_strDocPath & l)
            End While

            f.Close()
        Else
            MsgBox("The file does not exist.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Error")
        End If
    End Sub

End Class
