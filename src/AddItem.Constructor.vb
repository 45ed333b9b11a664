Partial Class AddItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the form's controls through InitializeComponent before any other code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on explicit disposal, when disposing is True.
        If disposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs last, after owned components are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
