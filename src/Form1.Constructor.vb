' Builds the form through the designer's InitializeComponent, releases its designer components on
' disposal, and declares form-wide state: login flags, a preset index and a background thread
' bound to GetMessages.
Option Explicit On 
Option Strict On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports System.Threading
Imports System.Net.Sockets
Imports System.text
Imports System.Security.Cryptography
Imports Chris.Beckett.MenuImageLib


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose, not during finalization;
        ' the base form is disposed in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Variables and Constants and Objects"
    Friend IsFirstTime As Boolean = False
    Friend IsLoggedIn As Boolean = False
    
    ''' <summary>
    ''' The thread is created along with the form but not started here, so GetMessages runs only
    ''' after Start is called.
    ''' </summary>
    Dim SocketThread As New System.Threading.Thread(AddressOf GetMessages)
    Dim ContinueLoop As Boolean = True

    Friend AddFormPreSetIndex As Integer = 0

#End Region

End Class
