''' <summary>A person's gender (chooses the doctor's silhouette).</summary>
Public Enum Gender
    Male
    Female
End Enum

''' <summary>The title shown before a person's name.</summary>
Public Enum Title
    Mr
    Mrs
    Ms
    Miss
    Dr
End Enum
