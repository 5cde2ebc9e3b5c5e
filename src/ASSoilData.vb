' Defines the XML data model for a table of soil constants: a root holding a schema version
' attribute, project details and a list of datasets, where each dataset holds a list of samples
' (layers) with their per-layer values. The attributes fix the element, attribute and array-item
' names that XmlSerializer uses when reading and writing these classes. Each constructor fills in
' defaults, so a newly created object graph has no Nothing child object or list. Callers build a
' document by adding SoilDataset items to Datasets and Sample items to each dataset's Samples.
Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' AS 地盤定数台帳イメージ（XML）モデル
''' 
''' 目的：
''' - 「地盤定数台帳イメージ」に表示されている項目を
'''   XML で保持できる構造体を定義する。
''' </summary>

#Region "ASSoilData - モデル定義（台帳イメージレイアウトに準拠）"

''' <summary>
''' Every element written under this root is placed in the namespace declared here, so a document
''' can only be read back with the same namespace URI.
''' </summary>
<Serializable>
<XmlRoot("ASSoilData", Namespace:="http://example.com/ASSoilData")>
Public Class ASSoilData

    ''' <summary>
    ''' XML スキーマ版識別子。
    ''' </summary>
    <XmlAttribute("schemaVersion")>
    Public Property SchemaVersion As String

    ''' <summary>
    ''' プロジェクト基本情報
    ''' （PJ名、PJ ID、作成者など）
    ''' </summary>
    <XmlElement("Project")>
    Public Property Project As ProjectInfo

    ''' <summary>
    ''' 地盤定数セット一覧
    ''' </summary>
    <XmlArray("Datasets")>
    <XmlArrayItem("Dataset")>
    Public Property Datasets As List(Of SoilDataset)

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor. The version starts at 1.0, and
    ''' the project and dataset list are created empty, so callers can add datasets at once without
    ''' null checks.
    ''' </summary>
    Public Sub New()
        SchemaVersion = "1.0"
        Project = New ProjectInfo()
        Datasets = New List(Of SoilDataset)()
    End Sub

End Class

''' <summary>
''' プロジェクト基本情報
''' </summary>
<Serializable>
Public Class ProjectInfo
    ''' <summary>プロジェクト名</summary>
    <XmlElement("ProjectName")>
    Public Property ProjectName As String

    ''' <summary>プロジェクトID</summary>
    <XmlElement("ProjectId")>
    Public Property ProjectId As String

    ''' <summary>作成者</summary>
    <XmlElement("Author")>
    Public Property Author As String

    ''' <summary>
    ''' Blank strings rather than Nothing, so a new project reads as empty text in all three fields.
    ''' </summary>
    Public Sub New()
        ProjectName = ""
        ProjectId = ""
        Author = ""
    End Sub
End Class

''' <summary>
''' 地盤定数セット（テーブルの Dataset 行）
''' </summary>
<Serializable>
Public Class SoilDataset

    ''' <summary>データセット名（土質名など）</summary>
    <XmlElement("Name")>
    Public Property Name As String

    ''' <summary>サンプル（レイヤー）一覧</summary>
    <XmlArray("Samples")>
    <XmlArrayItem("Sample")>
    Public Property Samples As List(Of Sample)

    ''' <summary>
    ''' A new dataset gets a default display name and an empty sample list, ready for rows to be
    ''' appended.
    ''' </summary>
    Public Sub New()
        Name = "データセット1"
        Samples = New List(Of Sample)()
    End Sub
End Class

''' <summary>
''' 1サンプル（レイヤー）の地盤定数
''' </summary>
<Serializable>
Public Class Sample

    ''' <summary>サンプルID</summary>
    <XmlElement("SampleID")>
    Public Property SampleID As String

    ''' <summary>上端標高</summary>
    <XmlElement("ElevationTop")>
    Public Property ElevationTop As Double

    ''' <summary>土質名</summary>
    <XmlElement("SoilType")>
    Public Property SoilType As String

    ''' <summary>単位重量γ（Ｗ）</summary>
    <XmlElement("UnitWeight_Wet")>
    Public Property UnitWeight_Wet As Double?

    ''' <summary>単位重量γ（Sat）</summary>
    <XmlElement("UnitWeight_Saturated")>
    Public Property UnitWeight_Saturated As Double?

    ''' <summary>非排水せん断強さCo</summary>
    <XmlElement("Cohesion_Co")>
    Public Property Cohesion_Co As Double?

    ''' <summary>非排水せん断強さの増加程度K</summary>
    <XmlElement("Cohesion_Gradient_K")>
    Public Property Cohesion_Gradient_K As Double?

    ''' <summary>標高EL</summary>
    <XmlElement("Cohesion_ReferenceElevation")>
    Public Property Cohesion_ReferenceElevation As Double?

    ''' <summary>せん断抵抗角φ</summary>
    <XmlElement("FrictionAngle")>
    Public Property FrictionAngle As Double?

    ''' <summary>杭面摩擦（文字列保持）</summary>
    <XmlElement("SideFriction")>
    Public Property SideFriction As String

    ''' <summary>Kh算定方法</summary>
    <XmlElement("Kh_CalcMethod")>
    Public Property Kh_CalcMethod As String

    ''' <summary>N値</summary>
    <XmlElement("Nvalue")>
    Public Property Nvalue As Integer?

    ''' <summary>Kh(kN/m3)</summary>
    <XmlElement("Kh")>
    Public Property Kh As Double?

    ''' <summary>E0(kN/m2)</summary>
    <XmlElement("E0")>
    Public Property E0 As Double?

    ''' <summary>備考</summary>
    <XmlElement("Remarks")>
    Public Property Remarks As String

    ''' <summary>
    ''' Only the text properties are set here. ElevationTop is a plain Double, so it starts at 0 and
    ''' always has a value. The nullable measurement values stay Nothing, which keeps a value that
    ''' was never entered apart from an entered zero.
    ''' </summary>
    Public Sub New()
        SampleID = ""
        ElevationTop = 0R
        SoilType = ""
        SideFriction = ""
        Kh_CalcMethod = ""
        Remarks = ""
    End Sub
End Class

#End Region
