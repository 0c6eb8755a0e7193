' Skeleton: stands in until this part is written.
Public Class Frm_Display_Event
    Inherits Form
    Friend WithEvents DataGridView1 As New DataGridView
    Public Sub ReadAlarmLog_Dis()
    End Sub
End Class
Public Class Frm_Calibrate_VoltCurrent
    Inherits Form
End Class
Public Class Frm_Sensor1
    Inherits Form
    Friend WithEvents GroupBox1 As New GroupBox
End Class
Public Class Frm_StateDelay
    Inherits Form
End Class
Public Class Frm_Engine
    Inherits Form
End Class
Public Class Frm_Engine_Speed
    Inherits Form
End Class
Public Class Frm_Gens
    Inherits Form
End Class
Public Class Frm_Current
    Inherits Form
End Class
Public Class Frm_Input
    Inherits Form
End Class
Public Class Frm_Out_Relay
    Inherits Form
End Class
Public Class Frm_Module
    Inherits Form
End Class
Public Class Frm_Calibrate_DateTime
    Inherits Form
End Class
