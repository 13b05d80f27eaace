''' <summary>
''' Restart actions: nonnegative values are distinct bits, while Suspend and Hibernate are negative.
''' </summary>
Public Enum RestartOptions

    LogOff = 0
    PowerOff = &H8
    Reboot = &H2
    ShutDown = &H1
    Suspend = -&H1
    Hibernate = -&H2

End Enum
