' The add-in's other dialogs, which FormLauncher builds; they hold nothing yet.
Namespace kuaid
''' <summary>
''' None of these classes adds members, so each one opens as an ordinary Form with default size and
''' no controls.
''' </summary>
Public Class Form1
    Inherits Form
End Class

Public Class Form2
    Inherits Form
End Class

Public Class Form3
    Inherits Form
End Class

Public Class Form4
    Inherits Form
End Class

Public Class Form5
    Inherits Form
End Class

Public Class Form7
    Inherits Form
End Class

Public Class Form9
    Inherits Form
End Class

Public Class Form11
    Inherits Form
End Class

Public Class Form13
    Inherits Form
End Class

Public Class Form14
    Inherits Form
End Class

Public Class MainForm
    Inherits Form
End Class
End Namespace
