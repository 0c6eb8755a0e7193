' The sensor page the four sensor nodes share; its content is not in the project.
Public Class Frm_Sensor1

End Class
