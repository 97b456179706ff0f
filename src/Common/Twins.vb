' The cspModCommon names: twins of the pelnodexModCommon ones (forwarding members, derived types), and its progress window.
Imports MySql.Data.MySqlClient
Imports PM = pelnodexModCommon

Namespace Global.cspModCommon

    ''' <summary>The shared module under its second name; every member forwards to pelnodexModCommon.modCommon.</summary>
    Public Module modCommon
        ''' <summary>
        ''' Get and set both forward to pelnodexModCommon.modCommon.myCon, so the two names share
        ''' one connection, and assigning it here also changes it for code that uses
        ''' pelnodexModCommon.
        ''' </summary>
        Public Property myCon As MySqlConnection
            Get
                Return PM.modCommon.myCon
            End Get
            Set(value As MySqlConnection)
                PM.modCommon.myCon = value
            End Set
        End Property

        ''' <summary>
        ''' There is no setter, so the environment record can be read under this name but not
        ''' replaced through it.
        ''' </summary>
        Public ReadOnly Property WSREC As pelnodexVarSetup.clsVarSetup.SuRec
            Get
                Return PM.modCommon.WSREC
            End Get
        End Property

        Public ReadOnly Property BasePath As String
            Get
                Return PM.modCommon.BasePath
            End Get
        End Property

        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional defaultButton As Integer = 1, Optional title As String = "") As DialogResult
            Return PM.modCommon.Msg(text, buttons, defaultButton, title)
        End Function

        Public Function My_SELECT(con As MySqlConnection, sql As String, db As String) As DataTable
            Return PM.modCommon.My_SELECT(con, sql, db)
        End Function

        ''' <summary>
        ''' lastId is passed on ByRef, so whatever the forwarded call writes into it reaches this
        ''' method's caller.
        ''' </summary>
        Public Function My_EXECUTE(con As MySqlConnection, sql As String, db As String, Optional ByRef lastId As Double = 0) As Integer
            Return PM.modCommon.My_EXECUTE(con, sql, db, lastId)
        End Function

        Public Function getDate(value As Object, Optional defaultValue As Date = Nothing) As Date
            Return PM.modCommon.getDate(value, defaultValue)
        End Function

        Public Function sFormat(value As Object, pattern As String) As String
            Return PM.modCommon.sFormat(value, pattern)
        End Function

        Public Function AgeCalculate2(ymd As String, birthday As String) As Integer
            Return PM.modCommon.AgeCalculate2(ymd, birthday)
        End Function

        Public Sub clientSetupSave(section As String, key As String, value As String)
            PM.modCommon.clientSetupSave(section, key, value)
        End Sub

        Public Function AuthChk(user As pelnodexVarSetup.clsVarSetup.userRecord, programName As String, action As String, Optional showMessage As Boolean = False) As Boolean
            Return PM.modCommon.AuthChk(user, programName, action, showMessage)
        End Function
    End Module

    ''' <summary>
    ''' These derived types add no members of their own and let code under cspModCommon name
    ''' pelnodexModCommon types; both constructors here only pass on to the base.
    ''' </summary>
    Public Class EMRChartFormsModel
        Inherits PM.EMRChartFormsModel
        Public Sub New()
        End Sub
        Public Sub New(row As DataRow)
            MyBase.New(row)
        End Sub
    End Class

    Public Class EMRChartFormsData
        Inherits PM.EMRChartFormsData
    End Class

    Public Class EMRFormData
        Inherits PM.EMRFormData
    End Class

    Public Class EMRF_Model
        Inherits PM.EMRF_Model
    End Class

    Public Class EMRF_Data
        Inherits PM.EMRF_Data
        ''' <summary>
        ''' Shadows hides the inherited GetList; the call goes to the inherited generic GetListOf
        ''' with EMRF_Model, so the list holds this namespace's model type rather than the base one.
        ''' </summary>
        Public Shared Shadows Function GetList(mrfCode As String, ecfAuto As Double, dup As Integer, chart As String, columns As String, orderBy As String,
                                               readLog As Boolean, logDatetime As Date) As List(Of EMRF_Model)
            Return GetListOf(Of EMRF_Model)(mrfCode, ecfAuto, dup, chart, columns, orderBy, readLog, logDatetime)
        End Function
    End Class

    Public Class WjModel
        Inherits PM.WjModel
    End Class

    Public Class WjData
        Inherits PM.WjData
        ''' <summary>
        ''' As with EMRF_Data.GetList, GetModelOf is called with this namespace's WjModel so the
        ''' returned object has the derived type.
        ''' </summary>
        Public Shared Shadows Function GetModel(chart As String, columns As String, condition As String, decrypt As Boolean) As WjModel
            Return GetModelOf(Of WjModel)(chart, columns, condition, decrypt)
        End Function
    End Class

    Public Class TabletPatientModel
        Inherits PM.TabletPatientModel
    End Class

    Public Class TabletPatientData
        Inherits PM.TabletPatientData
        ''' <summary>
        ''' The inherited GetListOf is called with TabletPatientModel so the items come back as this
        ''' namespace's model type.
        ''' </summary>
        Public Shared Shadows Function GetList(columns As String, condition As String) As List(Of TabletPatientModel)
            Return GetListOf(Of TabletPatientModel)(columns, condition)
        End Function
    End Class

    Public Class TabletImageData
        Inherits PM.TabletImageData
    End Class

    Public Class SettingsText
        Inherits PM.SettingsText
    End Class

    Public Class SettingsBool
        Inherits PM.SettingsBool
    End Class

    ''' <summary>A small progress window for long batch work.</summary>
    Public Class csBar
        Inherits Form

        ''' <summary>
        ''' Both controls dock to the top; since the label is added after the bar, it takes the top
        ''' edge and the bar sits under it.
        ''' </summary>
        Private ReadOnly _label As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly _bar As New ProgressBar With {.Dock = DockStyle.Top, .Height = 22}

        Public Sub New(title As String)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterParent
            ShowInTaskbar = False
            ' Without a control box the window has no close button, so it closes only when the
            ' code that shows it closes it.
            ControlBox = False
            ClientSize = New Size(360, 56)
            Padding = New Padding(6)
            Controls.Add(_bar)
            Controls.Add(_label)
        End Sub

        ''' <summary>Shows step <paramref name="current"/> of <paramref name="total"/> with a text; lets the screen redraw when asked.</summary>
        Public Sub Progress(current As Integer, total As Integer, message As String, Optional doEvents As Boolean = False)
            ' Maximum is kept at least 1, so a total of 0 still gives a range. Value is clamped
            ' into 0..Maximum because ProgressBar rejects values outside that range. For example,
            ' Progress(12, 10, ...) shows a full bar at 10, and Progress(3, 0, ...) gives Maximum
            ' 1 and Value 1.
            _bar.Maximum = Math.Max(total, 1)
            _bar.Value = Math.Max(0, Math.Min(current, _bar.Maximum))
            _label.Text = message
            ' DoEvents handles pending window messages so the bar repaints during a long loop on
            ' the UI thread; it also runs queued clicks and keys, which is why it happens only
            ' when asked.
            If doEvents Then Application.DoEvents()
        End Sub
    End Class

End Namespace
