' Stand-in for the VIBlend WinForms controls, which no package registry serves.
' Each control is the nearest Windows Forms control under the name the program uses.
Namespace VIBlend.WinForms.Controls

    Public Class vTrackBar
        Inherits System.Windows.Forms.TrackBar
    End Class

    Public Class vGroupBox
        Inherits System.Windows.Forms.GroupBox
    End Class

    Public Class vLabel
        Inherits System.Windows.Forms.Label
    End Class

    Public Class vTextBox
        Inherits System.Windows.Forms.TextBox
    End Class

    Public Class vProgressBar
        Inherits System.Windows.Forms.ProgressBar
    End Class

    Public Class vCircularProgressBar
        Inherits System.Windows.Forms.ProgressBar
    End Class

    Public Class vCheckBox
        Inherits System.Windows.Forms.CheckBox
    End Class

    Public Class vButton
        Inherits System.Windows.Forms.Button
    End Class

    Public Class vListBox
        Inherits System.Windows.Forms.ListBox
    End Class

End Namespace
