''' <summary>
''' Posture bit flags; distinct powers of two, so values combine with Or.
''' </summary>
Public Enum PostureFlags
    OFFENSE = 1
    DEFENSE = 2
    STABILITY_OPERIONS = 4
End Enum
