Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' One ER nurses' assessment as the page fills it for saving. Text that the page escapes for
    ''' SQL (quotes doubled) arrives escaped; Date.MinValue means no date.
    ''' </summary>
    Public Class CareDeskdto
        Public Property MultiHospitalCode As String
        Public Property VisitDate As Date
        Public Property PatientNo As String
        Public Property DocCode As String
        Public Property UserCode As String
        Public Property PageMode As Integer
        Public Property VisitStatus As String
        Public Property VisitSlNo As String
        Public Property NACode As Integer
        Public Property NASlno As Integer
        Public Property ENT_DATE As Date
        Public Property EditDate As Date
        Public Property ARRIVALTIME As Date
        Public Property ModeofArrival As String
        Public Property FALLRISKSCORE As String
        Public Property Complaints As String
        Public Property PastHistory As String
        Public Property PASTMEDHISTORY As String
        Public Property LMP_DATE As Date
        Public Property PARA As Integer?
        Public Property GRAVIDA As Integer?
        Public Property ABORTION As Integer?
        Public Property ALIVE As String
        Public Property TRIAGE_DATE As Date
        Public Property CATriageExist As Boolean
        Public Property CATriage As String
        Public Property AttendedDDocode As String
        Public Property INFORMDATE As Date
        Public Property AttendedDateTime As Date
        Public Property TRIAGENURSE As String
        Public Property TRIAGENURSEDATE As Date
        Public Property ERNURSERECEIVED As String
        Public Property ERNURSEDATE As Date
        Public Property EDUCATION As String
        Public Property EDUCATIONRECORD As String
        Public Property EDUCATIONOTHER As String
        Public Property EDUCATIONREMARKS As String
        Public Property Medication As String
        Public Property Pain As String
        Public Property PAIN_SCORE As String
        Public Property lstNursePain As List(Of NurseAssesPain)
        Public Property LAB As String
        Public Property LABINVGST As String
        Public Property ECG As String
        Public Property ECGINVGST As String
        Public Property XRAY As String
        Public Property XRAYINVGST As String
        Public Property REFERAL As String
        Public Property REFERALINVGST As String
        Public Property OTHERS As String
        Public Property OTHERSINVGST As String
        Public Property lstNurseReports As List(Of NursingReportsDto)
        Public Property DISCHARGEDBY As String
        Public Property DMDISTIME As Date
        Public Property DISCHARGETO As String
        Public Property ERDISCHARGEBY As String
        Public Property ADMISSIONTO As String
        Public Property LWBS As String
        Public Property PRESCRIPTION As String
        Public Property SICKLEAVE As String
        Public Property ATTESTED As String
        Public Property INSTRUCTIONGIVEN As String
        Public Property INSTRUCTIONS As String
    End Class

    ''' <summary>One pain row of an assessment.</summary>
    Public Class NurseAssesPain
        Public Property NpSlno As Integer
        Public Property NpLocation As String
        Public Property NpIntensity As String
        Public Property NpFrequency As String
        Public Property NpDuration As String
        Public Property NCHCode As Integer?
        Public Property NPRadiation As String
    End Class

    ''' <summary>One nursing note of an assessment.</summary>
    Public Class NursingReportsDto
        Public Property NRN_SLNO As Integer
        Public Property NACode As Integer
        Public Property NASlno As Integer
        Public Property NRC_DESC As String
        Public Property NRC_MHCODE As String
        Public Property NRD_DATE As Date
        Public Property FromER As String
        Public Property us_code As String
    End Class

    ''' <summary>The care desk's settings of one hospital.</summary>
    Public Class CareDeskSettingsDto
        ''' <summary>"U" for the full 0 to 10 pain scale; anything else shows the even scores.</summary>
        Public Property PAINSCALE As String = ""
        ''' <summary>Only the nurse who made an assessment may save it again.</summary>
        Public Property BlockAssessmentEdit As Boolean
    End Class

    ''' <summary>A doctor's settings.</summary>
    Public Class DoctorSettingsDto
        ''' <summary>"Y" fills a new assessment from the patient's previous one.</summary>
        Public Property LoadHistory As String = ""
    End Class
End Namespace

Namespace Cylaza.Sysatro.CAS.Domain.DataObjects
    ''' <summary>The page's hdnPageMode: 0 a new entry, 1 an existing one.</summary>
    Public Enum AssessmentMode
        [New] = 0
        Edit = 1
    End Enum
End Namespace
