''' <summary>
''' How MajProgressBar moves the bar of the task in progress. Continuer goes one step on, like the
''' -1 that the other converters pass; Avancer jumps over the one step of a base that is absent.
''' </summary>
Public Enum GereProgressBar
    Continuer = -1
    Avancer = 1
End Enum
