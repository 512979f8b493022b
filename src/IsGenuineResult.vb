''' <summary>
''' Five named result codes with fixed integer values zero through four.
''' </summary>
Public Enum IsGenuineResult
    Genuine = 0
    GenuineFeaturesChanged = 1
    NotGenuine = 2
    NotGenuineInVM = 3
    InternetError = 4
End Enum
