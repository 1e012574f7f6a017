Imports System
Imports Microsoft.Office.Core
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Solutore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the designer components that are not controls. It stays Nothing unless designer code
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label_Ec1 As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuItem_tool_Ecls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xy2 As System.Windows.Forms.Label
    Friend WithEvents Xcr2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_xcr As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_xy As System.Windows.Forms.TextBox
    Friend WithEvents Xcr1 As System.Windows.Forms.Label
    Friend WithEvents Xy1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents CheckBox_polo As System.Windows.Forms.CheckBox
    Friend WithEvents Label_polo2 As System.Windows.Forms.Label
    Friend WithEvents Label_polo1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_polo As System.Windows.Forms.TextBox
    Friend WithEvents Button_esporta_punti_mx_txt As System.Windows.Forms.Button
    Friend WithEvents Button_esporta_punti_mn_txt As System.Windows.Forms.Button
    Friend WithEvents ToolTip_geometria As System.Windows.Forms.ToolTip

    'variabili utili
    Public trad As Integer 'variabile che serve a stabilire se per la form di inserimento dati si leggerà il database relativo all'inglese o all'italiano. 1=ITALIANO; 2=ENGLISH
    ''' <summary>
    ''' Only 1 and 2 have a meaning. Any other value, including the default 0, matches neither
    ''' separator.
    ''' </summary>
    Public sepnum As Integer 'variabile utilizzata per il separatore numerico. 1=punto; 2=virgola
    Public file_path As String 'cartella contenente i database
    Public riga_letta As String 'ultima riga letta dal file di progetto (.dmx)
    Public sez_rettangolare As Integer 'variabile relativa alla sezione rettangolare
    Public sez_T As Integer
    Public sez_circolare As Integer 'variabile relativa alla sezione circolare
    ''' <summary>
    ''' Both DataSets are created with the form, empty; create_database and the M-N handler add
    ''' their tables on first use.
    ''' </summary>
    Public database As New System.Data.DataSet 'gestione database restituito in input
    Public dominio As New System.Data.DataSet 'gestione database restituito in input
    'variabili caratteristiche della geometria
    Public utilizzo As Boolean
    Public utilizzo_dominio As Boolean
    ''' <summary>
    ''' Every Double field in this block starts at 0 until a value is stored. Dividing by an unset
    ''' one gives Infinity or NaN, not an exception, so a missing dimension or property shows up as
    ''' a non-finite result instead of an error.
    ''' </summary>
    Public b As Double 'base sezione rettangolare
    Public H As Double 'altezza sezione rettangolare
    Public hu As Double 'altezza utile
    Public cs As Double 'copriferro superiore
    Public ci As Double 'copriferro inferiore
    Public Polo As Double
    Public Bg As Double 'larghezza anima
    Public Bp As Double 'larghezza piattabanda
    Public Hg As Double 'altezza anima
    Public Hp As Double 'altezza piattabanda
    Public Asl As Double 'armatura longitudinale superiore
    Public Ail As Double 'armatura longitudinale inferiore
    Public q1 As Double 'armatura sezione circolare
    Public q2 As Double 'armatura sezione circolare
    Public q3 As Double 'armatura sezione circolare
    Public d1 As Double 'distanza centro di rotazione per armatura q1 sezione circolare
    Public d2 As Double 'distanza centro di rotazione per armatura q2 sezione circolare
    Public d3 As Double 'distanza centro di rotazione per armatura q3 sezione circolare
    Public percentuale As Double 'percentuale di solidarizzazione armature tese e compresse
    ''' <summary>
    ''' Same rule as the flags above: both start False.
    ''' </summary>
    Public ins_arm As Boolean
    Public ins_arm_type As Boolean
    'variabili caratteristiche del calcestruzzo
    Public fcd As Double 'resistenza di progetto a compressione del cls
    Public alfac As Double 'coeff per la get alfa coeff in compressione
    Public alfat As Double 'coeff per la get alfa coeff in trazione
    Public gmc As Double 'coeff per la get gamma cls compressione
    Public gmt As Double 'coeff per la get gamma cls trazione
    Public ec0 As Double
    Public ecu As Double 'deform massima ultima
    Public k As Double 'coeff per la get ecm legame cls
    Public Ecm As Double 'modulo elastico secante legame cls
    Public eps0 As Double 'get epsilon0 legame cls
    Public epsm As Double 'get epsilon m legame cls
    Public fctm As Double 'get fctm cls
    Public fctd As Double 'get fctd cls 
    Public ect0 As Double 'get epsilon0 legame trazione
    Public ectu As Double 'get epsilon ultima legame trazione
    Public p As Integer
    'variabili caratteristiche acciaio
    Public Approccio As String 'caratterizza il tipo di approccio considerato (PRIMO O SECONDO)
    Public fy As Double 'resistenza di progetto armatura longitudinale
    Public gms As Double
    Public Es As Double 'module elastico armature
    Public eyd As Double
    Public euk As Double 
    Public eud As Double
    'variabili caratteristiche snellezza
    Public snellezza As Double 'snellezza trave inflessa
    Public scr As Double 'spaziatura staffe
    Public esd As Double
    Public snellezza_diametro As Double
    Public snellezza_passostaffe As Double
    'variabili caratteristiche sollecitazioni
    Public Nsd As Double 'sforzo normale di progetto
End Class
