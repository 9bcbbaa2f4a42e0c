''' <summary>
''' Holds a student's name, email and a reinforcement flag.
''' </summary>
Public Class AlumnoEmail
    Public Property Name As String
    Public Property Email As String
    Public Property Reinforcement As Boolean
End Class
