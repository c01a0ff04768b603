' Declares the state of a Windows Forms window: WithEvents text boxes, check boxes, labels, group
' boxes and a timer, plus private fields for per-channel reading arrays, running averages, integer
' high and low bounds, battery and logging figures, and the variables and ellipsoid constants of a
' grid-to-latitude/longitude conversion. No methods appear here, so the fields carry no behavior
' of their own. Each unbounded array starts as Nothing and must be sized before it is indexed. The
' DesignerGenerated attribute marks the class for the Windows Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so methods with a Handles clause naming it are
    ''' attached automatically and rewired whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents AUX6_P2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents AUX6_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Ammonia_Checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents AUX7_OUT As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents SSG_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SSG_BOX As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents SAL_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SAL_BOX As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TDS_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TDS_BOX As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TURB_CHECKBOX As System.Windows.Forms.CheckBox
    Friend WithEvents TURB_RANGE_CAL_DATE_BOX As System.Windows.Forms.TextBox
    Friend WithEvents TURB_ZERO_CAL_DATE_BOX As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TURB_BOX As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CLEAN_STAT_TITLE As System.Windows.Forms.Label
    Friend WithEvents CLEAN_STAT_BOX As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the form's UI thread, so its handlers can update these
    ''' controls directly without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer


#Region "Global Variables"

    ''' <summary>
    ''' One As clause covers every name in the list, so all five are Single, not just the last one.
    ''' </summary>
    Private Refresh_count, Refresh_count_2, clean_every, logger_type, batt_type As Single
    Private setup() As Single
    Private sn_1 As String
    Private sn_2 As String
    Private sn_3 As String
    Private sn_4 As String
    Private sn_5 As String
    Private sn_6 As String
    Private sn_7 As String
    Private sn_8 As String
    Private sn_9 As String
    ''' <summary>
    ''' Again one shared As clause: all three are Single.
    ''' </summary>
    Private current_draw, batt_charge, mem_counter As Single
    ''' <summary>
    ''' Dim at class level means Private, like the surrounding fields.
    ''' </summary>
    Dim setdata() As Double
    Private batt_voltage, batt_cap_left, batt_cap, avg_current, log_mins, log_secs, log_batt_life, log_event_mins, clean_every_sec As Double
    Private digit() As Double


    ''' <summary>
    ''' All fifteen names are Double, res_count included, because they share one As clause.
    ''' </summary>
    Private avg_temp, avg_baro, avg_depth, avg_turb, avg_ph, avg_mv, avg_orp, avg_do, avg_do_pc, avg_ec, avg_res, avg_tds, avg_sal, avg_ssg, res_count As Double
    Private avg_aux1, avg_aux2, avg_aux3, avg_aux4, avg_aux5, avg_aux6, avg_aux7 As Double
    ''' <summary>
    ''' Declared without bounds, these arrays are Nothing until a ReDim or an assignment sizes them;
    ''' indexing one first throws NullReferenceException.
    ''' </summary>
    Private AUX1(), AUX2(), AUX3(), AUX4(), AUX5(), AUX6(), AUX7() As Double
    Private AUX1_TYP(), AUX2_TYP(), AUX3_TYP(), AUX4_TYP(), AUX5_TYP(), AUX6_TYP() As String

    Private AUX1_TYPE_SHORT, AUX2_TYPE_SHORT, AUX3_TYPE_SHORT, AUX4_TYPE_SHORT, AUX5_TYPE_SHORT, AUX6_TYPE_SHORT As String
    Private AUX1_UNITS_SHORT, AUX2_UNITS_SHORT, AUX3_UNITS_SHORT, AUX4_UNITS_SHORT, AUX5_UNITS_SHORT, AUX6_UNITS_SHORT As String
    Private AUX1_UNITS(), AUX2_UNITS(), AUX3_UNITS(), AUX4_UNITS(), AUX5_UNITS(), AUX6_UNITS() As String

    Private temp(), turb(), baro(), depth(), ph(), dox(), dox_pc(), sal(), ssg() As Double
    Private orp(), mv(), ec(), res(), tds() As Double
    ''' <summary>
    ''' The bounds are Integer, so a fractional limit is rounded to a whole number when it is
    ''' stored.
    ''' </summary>
    Private temp_high, temp_low, baro_high, baro_low, turb_high, turb_low, depth_high, depth_low, ph_high, ph_low As Integer
    Private mv_high, mv_low, orp_high, orp_low, do_high, do_low, do_pc_high, do_pc_low, ec_high, ec_low, res_high, res_low As Integer
    Private tds_high, tds_low, sal_high, sal_low, ssg_high, ssg_low As Integer
    Private AUX1_low, AUX1_high, AUX2_low, AUX2_high, AUX3_low, AUX3_high, AUX4_low, AUX4_high As Integer
    Private AUX5_low, AUX5_high, AUX6_low, AUX6_high, AUX7_low, AUX7_high As Integer
    Private badge As Integer
    Private CLEAN_FLAGS() As Single
    Private total_records As Integer

    Private PROBE_VER() As String
    Private TOTAL_MEM As Integer
    Private SENT_LENGTH As Integer

    Private Century, sp As String
    Private com_port As Integer
    Private temp_record As Integer
    Private text_out, text_in As String

    Dim CharX As String
    Dim CharY As String
    Dim xx As Single
    Dim yy As Single
    Dim Fx As Single
    Dim Fy As Single
    Dim Pos_format As String
    Dim Maxrecord As Single
    Dim Max_d5 As String
    Dim Max_d4 As String
    Dim Max_d3 As String
    Dim Max_d2 As String
    Dim Max_d1 As String
    ''' <summary>
    ''' As fields, Year, Day and Month hide the Visual Basic Year, Day and Month functions inside
    ''' this class, so unqualified uses resolve to these strings.
    ''' </summary>
    Dim Year, Day, Month As String
    Dim month_number As Double
    Dim Temp2 As Double
    Dim Temp3 As Double
    Dim Record As Single
    Dim batt_msb, batt_lsb As Single
    ''' <summary>
    ''' Two-dimensional, indexed as Data(row, column), and Nothing until sized.
    ''' </summary>
    Dim Data(,) As String

    'easting to long and north to Lat 3 June 2016
    Private M, P As Double
    Private sum, diff As Double
    'variable difinition for soubroutine
    Private LAMBDA0 As Double
    Private PHI0 As Double
    Private E0 As Double
    Private N0 As Double
    Private x1 As Double
    Private y1 As Double
    Private x2 As Double
    Private y2 As Double
    Private xS2 As String
    Private yS2 As String
    Private x As Double
    Private y As Double
    Private old_phi As Double
    Private phi As Double
    Private nu, rho, eta2 As Double
    'Ellipsoid constants
    Const F0 As Double = 0.9996
    Const A As Double = 6375836.6448
    Const B As Double = 6354369.181351548
    ''' <summary>
    ''' e2 equals (A² - B²) / A², which works out to about 0.0067227 from the two values above.
    ''' </summary>
    Const e2 As Double = 0.006722670021691496
    ''' <summary>
    ''' n equals (A - B) / (A + B): 21467.463448 / 12730205.826152 gives 0.00168634.
    ''' </summary>
    Const n As Double = 0.0016863406406478845
    ''' <summary>
    ''' n2 is n squared and n3 is n cubed: 0.00168634² ≈ 2.8437E-06 and 0.00168634³ ≈ 4.7955E-09.
    ''' </summary>
    Const n2 As Double = 2.8437447563007176E-06
    Const n3 As Double = 4.7955223541792146E-09
    ''' <summary>
    ''' Rounded to eleven decimals, so results computed with it can differ slightly from those
    ''' computed with Math.PI.
    ''' </summary>
    Private Const PI As Double = 3.14159265359

    'variable difinition for soubroutine
    Private Latitude As Double
    Private Longitude As Double
    Private Gridnorth As Double
    Private Grideast As Double
    Private Gridref As String
    Private I() As Double

    ''' <summary>
    ''' Two-dimensional and Nothing until it is filled.
    ''' </summary>
    Private NatGridCodes(,) As String
    'Variables set here
    Private mem_minutes, Log_minutes, Log_hours, mem_sets, mem_days, event_minutes, Log_event_minutes As Single
    Private Log_event_hours, Log_event_enabled, event_sets, event_mins As Single
    Private Filesaved As Integer
    Private Filename As String

#End Region

End Class
