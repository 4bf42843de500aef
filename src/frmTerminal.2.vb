Option Strict Off
Option Explicit On

Partial Friend Class frmTerminal
    Inherits System.Windows.Forms.Form
    Public WithEvents Bar4 As System.Windows.Forms.MenuItem
    Public WithEvents mnuMountBatten As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Protected WithEvents Status As System.Windows.Forms.StatusBarPanel
End Class
