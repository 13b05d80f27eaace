''' <summary>
''' Two header size choices, Large and Small, valued 0 and 1.
''' </summary>
Public Enum AreaHeaderStyle

    Large
    Small

End Enum
