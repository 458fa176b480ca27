''' <summary>
''' Licence and edition. No licence can be read or made here, so this holds the unregistered
''' state: a trial of the Basic version with every optional module locked. Nothing here opens it.
''' </summary>
Public Module MoSch
    Public Enum Version_Type
        Basic
        Standard
        Advanced
    End Enum

    Public Enum MyName
        Hospital
        Clinic
    End Enum

    Public IsTrial As Boolean = True
    Public MyVersion As Version_Type = Version_Type.Basic
    Public MyNameIs As MyName = MyName.Hospital
    Public Access_Events As Boolean = False
    Public Access_LabTest As Boolean = False
    Public Access_Animal_LabTest As Boolean = False
    Public Access_Animal_Vaccination As Boolean = False
    Public Access_Vaccination As Boolean = False
    Public Access_Treatments As Boolean = False
    Public Access_XRay As Boolean = False
    Public Access_Insurance As Boolean = False
    Public Access_Providers As Boolean = False
End Module
