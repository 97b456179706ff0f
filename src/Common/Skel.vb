Namespace Global.pelnodexModCommon
    Public Class EMRFormData
        Public Class FormAttribute
        End Class
        Public Class HTML
        End Class
    End Class
    Public Class EMRChartFormsModel
    End Class
    Public Class EMRChartFormsData
    End Class
    Public Class EMRF_Data
    End Class
    Public Class MRFormData
    End Class
    Public Class MRFormModel
    End Class
    Public Class MrAttrData
    End Class
    Public Class MrattrsitemModel
    End Class
    Public Class MrattrsitemData
    End Class
    Public Class IncompleteUlModel
    End Class
    Public Class IncompleteDtUlModel
    End Class
    Public Class IncompleteDtLiModel
    End Class
    Public Class IncompleteLiModel
    End Class
    Public Class clsEmr
        Public Class EmrBit
        End Class
    End Class
    Public Class clsCommon
    End Class
    Public Class CommonVar
    End Class
    Public Class clsCert
    End Class
    Public Class Cert
        Public Class EMRCertCheck
        End Class
        Public Class RequestKey
        End Class
    End Class
    Public Enum RequestKind
        None
    End Enum
    Public Enum SaveLogKind
        None
    End Enum
    Public Class RtnDefaultGubun
    End Class
    Public Class BaseListR
    End Class
    Public Class clsFixedForm
    End Class
    Public Class MrfBaseRepository
    End Class
    Public Class TabletPatientModel
    End Class
    Public Class TabletPatientData
    End Class
    Public Class TabletImageData
    End Class
    Public Class WjData
    End Class
    Public Class WjModel
    End Class
    Public Class clsKicho
    End Class
    Public Class clsIt
    End Class
    Public Class BsBaseData
    End Class
    Public Class MemberData
    End Class
    Public Class ItData
    End Class
    Public Class EmrFieldModel
    End Class
    Public Class PatientStateData
    End Class
    Public Class PatientstateModel
    End Class
    Public Class SkData
    End Class
    Public Class clsWj
    End Class
    Public Class SettingsText
    End Class
    Public Class SettingsBool
    End Class
    Public Class SettingsBase(Of T)
    End Class
End Namespace
Namespace Global.welneLor
    Public Module AuthNewRepository
    End Module
    Public Class SkSearchModel
    End Class
    Public Class SKSearchController
    End Class
    Public Class ItModel
    End Class
    Public Class IncompleteModel
    End Class
    Public Enum IncompleteBaseKind
        서식종류
        세부항목
    End Enum
    Public Class MrAttrModel
    End Class
    Public Class EMRF_Model
    End Class
End Namespace
Namespace Global.pelnodexEmrDto
    Public Module EmrDtoSkel
    End Module
End Namespace
Namespace Global.pelnodexExcel2
    Public Module Excel2Skel
    End Module
End Namespace
Namespace Global.cspModCommon
    Public Module modCommon
    End Module
End Namespace
Namespace Global.ConvenientLib.Common
    Public Module Sqls
    End Module
End Namespace
Namespace Global.DevExpressLib.ComboBoxEditL
    Public Module Extensions
    End Module
End Namespace
Namespace Global.Utils
    Public Module DateUtils
    End Module
End Namespace
Namespace Global.EMRDefine
    Public Class FrmEMRForm
    End Class
    Public Class EMRForm_InsertDataName
    End Class
End Namespace
Namespace Global.EMR.General
    Public Module GeneralSkel
    End Module
End Namespace
Namespace Global.pelnodexVarSetup
    Public Module modVariable
    End Module
    Public Module modSquare
    End Module
End Namespace
