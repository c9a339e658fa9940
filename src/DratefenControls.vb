''' <summary>
''' The project's own Dratefen controls used by the designer files: plain standard controls.
''' </summary>
Public Class DratefenTabControl
    Inherits System.Windows.Forms.TabControl
End Class

Public Class DratefenTabPage
    Inherits System.Windows.Forms.TabPage
End Class

Public Class DratefenGroupBox
    Inherits System.Windows.Forms.GroupBox
End Class
