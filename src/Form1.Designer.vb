Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents access_header As System.Windows.Forms.Label
    Friend WithEvents MenuImage1 As Chris.Beckett.MenuImageLib.MenuImage
    Friend WithEvents access_transfer As System.Windows.Forms.Button
    Friend WithEvents access_rename As System.Windows.Forms.Button
    Friend WithEvents sql_rename As System.Windows.Forms.Button
    Friend WithEvents sql_transfer As System.Windows.Forms.Button
    Friend WithEvents remote_rename As System.Windows.Forms.Button
    Friend WithEvents remote_transfer As System.Windows.Forms.Button
    Friend WithEvents workstation_rename As System.Windows.Forms.Button
    Friend WithEvents workstation_transfer As System.Windows.Forms.Button
    Friend WithEvents network_rename As System.Windows.Forms.Button
    Friend WithEvents network_transfer As System.Windows.Forms.Button
    Friend WithEvents email_rename As System.Windows.Forms.Button
    Friend WithEvents email_transfer As System.Windows.Forms.Button
    Friend WithEvents web_rename As System.Windows.Forms.Button
    Friend WithEvents web_transfer As System.Windows.Forms.Button
    Friend WithEvents windows_rename As System.Windows.Forms.Button
    Friend WithEvents windows_transfer As System.Windows.Forms.Button
    Friend WithEvents server_rename As System.Windows.Forms.Button
    Friend WithEvents server_transfer As System.Windows.Forms.Button
End Class
