Option Strict Off
Option Explicit On

Partial Public Class frmSepticMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Program setup runs after InitializeComponent so that any control it reads or fills already
    ''' exists.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitProgram()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Other managed objects are released only on an explicit Dispose; on the finalizer path
        ' they may already be finalized and must not be touched.
        If Disposing Then
            ' The components container can be Nothing when the form holds no designer components
            ' that need disposing.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own window handle is always released.
        MyBase.Dispose(Disposing)
    End Sub
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for dialogs, the clipboard and
    ''' drag-and-drop. Run blocks until this form closes, which ends the program.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmSepticMain)
    End Sub
#End Region 
End Class
