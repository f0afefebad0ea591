''' <summary>
''' Edition, licence and rights state of the running copy.
''' </summary>
Module MoSch
    ''' <summary>Edition. Each edition has several names, all with its value.</summary>
    Public Enum MyName
        Hospital = 0
        HG = 0
        Health = 0
        HospitalGate = 0
        Clinic = 1
        CG = 1
        WelraNor = 1
    End Enum
    Public Enum Version_Type
        Basic
        Advanced
        Trial
    End Enum

    Public MyNameIs As MyName = MyName.Hospital
    ''' <summary>Licence tier and trial flag, set by the activation screen.</summary>
    Public MyVersion As Version_Type
    Public IsTrial As Boolean
    ' erract.loadActivationData reads CInt(ProductCode) before it assigns it.
    Public ProductCode As String = "0"
    Public EncodeNum As Integer
    ''' <summary>Department family of this edition (DEPARTMENTS.SType, DoctorDepartments.SType).</summary>
    Public SType As Integer

    ''' <summary>Modules the licence allows, set at start.</summary>
    Public Access_Insurance, Access_Providers, Access_Invoices, Access_Claim, Access_Treatments As Boolean
    Public Access_PatMedical, Access_XRay, Access_LabTest, Access_Animal_LabTest As Boolean
    Public Access_Vaccination, Access_Animal_Vaccination, Access_Follow As Boolean
End Module
