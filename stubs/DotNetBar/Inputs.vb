' Stand-in for DevComponents.Editors' IntegerInput and DateTimeAdv.DateTimeInput: a NumericUpDown and a DateTimePicker that hold any integer or date the program sets.
Imports System.ComponentModel

Namespace Global.DevComponents.Editors

    ''' <summary>An integer input; values outside MinValue..MaxValue are brought inside.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public Property AllowEmptyState As Boolean = True
        Public Property ShowUpDown As Boolean

        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(v As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(v As Integer)
                Minimum = v
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(v As Integer)
                Maximum = v
            End Set
        End Property
    End Class

End Namespace

Namespace Global.DevComponents.Editors.DateTimeAdv

    ''' <summary>Look of the drop-down calendar; kept as values.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DotNetBar.ElementStyle
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>A date input. It keeps the date it is given, also one the picker cannot show
    ''' (Date.MinValue shows blank, a date past the picker's range shows as text).</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private mValue As Date
        Private mSetting As Boolean
        Private mOpen As Boolean
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings With {.Visible = True}
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public Property AllowEmptyState As Boolean = True
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property Style As DotNetBar.eDotNetBarStyle

        Public Sub New()
            mValue = MyBase.Value
            ShowValue()
        End Sub

        Public Shadows Property Value As Date
            Get
                Return mValue
            End Get
            Set(v As Date)
                Dim changed = v <> mValue
                mValue = v
                mSetting = True
                Try
                    MyBase.Value = If(v < MinDate, MinDate, If(v > MaxDate, MaxDate, v))
                    ShowValue()
                Finally
                    mSetting = False
                End Try
                If changed Then MyBase.OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' In this stub, setting True changes nothing and opens no calendar, and setting False only
        ''' clears the flag without closing an open drop-down. In DotNetBar, setting this property
        ''' opens or closes the popup calendar.
        ''' </summary>
        Public Property IsPopupCalendarOpen As Boolean
            Get
                Return mOpen
            End Get
            Set(v As Boolean)
                mOpen = v AndAlso mOpen
            End Set
        End Property

        Private Sub ShowValue()
            Format = DateTimePickerFormat.Custom
            If mValue < MinDate Then
                CustomFormat = " "
            ElseIf mValue > MaxDate Then
                CustomFormat = "'" & mValue.ToString("yyyy-MM-dd") & "'"
            Else
                CustomFormat = "yyyy-MM-dd"
            End If
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If mSetting Then Return
            mValue = MyBase.Value
            ShowValue()
            MyBase.OnValueChanged(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            mOpen = True
            MyBase.OnDropDown(e)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            mOpen = False
            MyBase.OnCloseUp(e)
        End Sub
    End Class

End Namespace
