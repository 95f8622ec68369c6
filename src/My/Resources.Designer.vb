Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's strings and images, from Resources.resx (base name BRAMELIA.Resources).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BRAMELIA.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ACx() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ACx"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msg001() As String
            Get
                Return ResourceManager.GetString("msg001")
            End Get
        End Property

        Friend ReadOnly Property msg002() As String
            Get
                Return ResourceManager.GetString("msg002")
            End Get
        End Property

        Friend ReadOnly Property msg003() As String
            Get
                Return ResourceManager.GetString("msg003")
            End Get
        End Property

        Friend ReadOnly Property msg007() As String
            Get
                Return ResourceManager.GetString("msg007")
            End Get
        End Property

        Friend ReadOnly Property msg008() As String
            Get
                Return ResourceManager.GetString("msg008")
            End Get
        End Property

        Friend ReadOnly Property msg011() As String
            Get
                Return ResourceManager.GetString("msg011")
            End Get
        End Property

        Friend ReadOnly Property msg012() As String
            Get
                Return ResourceManager.GetString("msg012")
            End Get
        End Property

        Friend ReadOnly Property msg013() As String
            Get
                Return ResourceManager.GetString("msg013")
            End Get
        End Property

        Friend ReadOnly Property msg017() As String
            Get
                Return ResourceManager.GetString("msg017")
            End Get
        End Property

        Friend ReadOnly Property msg018() As String
            Get
                Return ResourceManager.GetString("msg018")
            End Get
        End Property

        Friend ReadOnly Property msg019() As String
            Get
                Return ResourceManager.GetString("msg019")
            End Get
        End Property

        Friend ReadOnly Property msg020() As String
            Get
                Return ResourceManager.GetString("msg020")
            End Get
        End Property

        Friend ReadOnly Property msg021() As String
            Get
                Return ResourceManager.GetString("msg021")
            End Get
        End Property

        Friend ReadOnly Property msg022() As String
            Get
                Return ResourceManager.GetString("msg022")
            End Get
        End Property

        Friend ReadOnly Property msg023() As String
            Get
                Return ResourceManager.GetString("msg023")
            End Get
        End Property

        Friend ReadOnly Property msg024() As String
            Get
                Return ResourceManager.GetString("msg024")
            End Get
        End Property

        Friend ReadOnly Property msg025() As String
            Get
                Return ResourceManager.GetString("msg025")
            End Get
        End Property

        Friend ReadOnly Property msg032() As String
            Get
                Return ResourceManager.GetString("msg032")
            End Get
        End Property

        Friend ReadOnly Property msg033() As String
            Get
                Return ResourceManager.GetString("msg033")
            End Get
        End Property

        Friend ReadOnly Property msg034() As String
            Get
                Return ResourceManager.GetString("msg034")
            End Get
        End Property

        Friend ReadOnly Property msg035() As String
            Get
                Return ResourceManager.GetString("msg035")
            End Get
        End Property

        Friend ReadOnly Property msg037() As String
            Get
                Return ResourceManager.GetString("msg037")
            End Get
        End Property

        Friend ReadOnly Property msg040() As String
            Get
                Return ResourceManager.GetString("msg040")
            End Get
        End Property

        Friend ReadOnly Property msg041() As String
            Get
                Return ResourceManager.GetString("msg041")
            End Get
        End Property

        Friend ReadOnly Property msg042() As String
            Get
                Return ResourceManager.GetString("msg042")
            End Get
        End Property

        Friend ReadOnly Property msg043() As String
            Get
                Return ResourceManager.GetString("msg043")
            End Get
        End Property

        Friend ReadOnly Property msg044() As String
            Get
                Return ResourceManager.GetString("msg044")
            End Get
        End Property

        Friend ReadOnly Property msg045() As String
            Get
                Return ResourceManager.GetString("msg045")
            End Get
        End Property

        Friend ReadOnly Property msg046() As String
            Get
                Return ResourceManager.GetString("msg046")
            End Get
        End Property

        Friend ReadOnly Property msg047() As String
            Get
                Return ResourceManager.GetString("msg047")
            End Get
        End Property

        Friend ReadOnly Property msg048() As String
            Get
                Return ResourceManager.GetString("msg048")
            End Get
        End Property

        Friend ReadOnly Property msg050() As String
            Get
                Return ResourceManager.GetString("msg050")
            End Get
        End Property

        Friend ReadOnly Property msg051() As String
            Get
                Return ResourceManager.GetString("msg051")
            End Get
        End Property

        Friend ReadOnly Property msg052() As String
            Get
                Return ResourceManager.GetString("msg052")
            End Get
        End Property

        Friend ReadOnly Property msg053() As String
            Get
                Return ResourceManager.GetString("msg053")
            End Get
        End Property

        Friend ReadOnly Property msg054() As String
            Get
                Return ResourceManager.GetString("msg054")
            End Get
        End Property

        Friend ReadOnly Property msg055() As String
            Get
                Return ResourceManager.GetString("msg055")
            End Get
        End Property

        Friend ReadOnly Property msg060() As String
            Get
                Return ResourceManager.GetString("msg060")
            End Get
        End Property

        Friend ReadOnly Property msg070() As String
            Get
                Return ResourceManager.GetString("msg070")
            End Get
        End Property

        Friend ReadOnly Property msg071() As String
            Get
                Return ResourceManager.GetString("msg071")
            End Get
        End Property

        Friend ReadOnly Property msg072() As String
            Get
                Return ResourceManager.GetString("msg072")
            End Get
        End Property

        Friend ReadOnly Property msg073() As String
            Get
                Return ResourceManager.GetString("msg073")
            End Get
        End Property

        Friend ReadOnly Property msg074() As String
            Get
                Return ResourceManager.GetString("msg074")
            End Get
        End Property

        Friend ReadOnly Property msg075() As String
            Get
                Return ResourceManager.GetString("msg075")
            End Get
        End Property

        Friend ReadOnly Property msg076() As String
            Get
                Return ResourceManager.GetString("msg076")
            End Get
        End Property

        Friend ReadOnly Property msg082() As String
            Get
                Return ResourceManager.GetString("msg082")
            End Get
        End Property

        Friend ReadOnly Property msg086() As String
            Get
                Return ResourceManager.GetString("msg086")
            End Get
        End Property

        Friend ReadOnly Property msg087() As String
            Get
                Return ResourceManager.GetString("msg087")
            End Get
        End Property

        Friend ReadOnly Property msg088() As String
            Get
                Return ResourceManager.GetString("msg088")
            End Get
        End Property

        Friend ReadOnly Property msg089() As String
            Get
                Return ResourceManager.GetString("msg089")
            End Get
        End Property

        Friend ReadOnly Property msg090() As String
            Get
                Return ResourceManager.GetString("msg090")
            End Get
        End Property

        Friend ReadOnly Property msg091() As String
            Get
                Return ResourceManager.GetString("msg091")
            End Get
        End Property

        Friend ReadOnly Property msg092() As String
            Get
                Return ResourceManager.GetString("msg092")
            End Get
        End Property

        Friend ReadOnly Property msg093() As String
            Get
                Return ResourceManager.GetString("msg093")
            End Get
        End Property

        Friend ReadOnly Property msg094() As String
            Get
                Return ResourceManager.GetString("msg094")
            End Get
        End Property

        Friend ReadOnly Property msg095() As String
            Get
                Return ResourceManager.GetString("msg095")
            End Get
        End Property

        Friend ReadOnly Property msg096() As String
            Get
                Return ResourceManager.GetString("msg096")
            End Get
        End Property

        Friend ReadOnly Property msg100() As String
            Get
                Return ResourceManager.GetString("msg100")
            End Get
        End Property

        Friend ReadOnly Property msg101() As String
            Get
                Return ResourceManager.GetString("msg101")
            End Get
        End Property

        Friend ReadOnly Property msg102() As String
            Get
                Return ResourceManager.GetString("msg102")
            End Get
        End Property

        Friend ReadOnly Property msg103() As String
            Get
                Return ResourceManager.GetString("msg103")
            End Get
        End Property

        Friend ReadOnly Property msg104() As String
            Get
                Return ResourceManager.GetString("msg104")
            End Get
        End Property

        Friend ReadOnly Property msg105() As String
            Get
                Return ResourceManager.GetString("msg105")
            End Get
        End Property

        Friend ReadOnly Property msg106() As String
            Get
                Return ResourceManager.GetString("msg106")
            End Get
        End Property

        Friend ReadOnly Property msg107() As String
            Get
                Return ResourceManager.GetString("msg107")
            End Get
        End Property

        Friend ReadOnly Property msg108() As String
            Get
                Return ResourceManager.GetString("msg108")
            End Get
        End Property

        Friend ReadOnly Property msg109() As String
            Get
                Return ResourceManager.GetString("msg109")
            End Get
        End Property

        Friend ReadOnly Property msg110() As String
            Get
                Return ResourceManager.GetString("msg110")
            End Get
        End Property

        Friend ReadOnly Property msg111() As String
            Get
                Return ResourceManager.GetString("msg111")
            End Get
        End Property

        Friend ReadOnly Property msg112() As String
            Get
                Return ResourceManager.GetString("msg112")
            End Get
        End Property

        Friend ReadOnly Property msg113() As String
            Get
                Return ResourceManager.GetString("msg113")
            End Get
        End Property

        Friend ReadOnly Property msg114() As String
            Get
                Return ResourceManager.GetString("msg114")
            End Get
        End Property

        Friend ReadOnly Property msg115() As String
            Get
                Return ResourceManager.GetString("msg115")
            End Get
        End Property

        Friend ReadOnly Property msg116() As String
            Get
                Return ResourceManager.GetString("msg116")
            End Get
        End Property

        Friend ReadOnly Property msg117() As String
            Get
                Return ResourceManager.GetString("msg117")
            End Get
        End Property

        Friend ReadOnly Property msg191() As String
            Get
                Return ResourceManager.GetString("msg191")
            End Get
        End Property

        Friend ReadOnly Property msg193() As String
            Get
                Return ResourceManager.GetString("msg193")
            End Get
        End Property

        Friend ReadOnly Property msg194() As String
            Get
                Return ResourceManager.GetString("msg194")
            End Get
        End Property

        Friend ReadOnly Property msg273() As String
            Get
                Return ResourceManager.GetString("msg273")
            End Get
        End Property

        Friend ReadOnly Property msg274() As String
            Get
                Return ResourceManager.GetString("msg274")
            End Get
        End Property

        Friend ReadOnly Property msg279() As String
            Get
                Return ResourceManager.GetString("msg279")
            End Get
        End Property

        Friend ReadOnly Property msg280() As String
            Get
                Return ResourceManager.GetString("msg280")
            End Get
        End Property

        Friend ReadOnly Property msg350() As String
            Get
                Return ResourceManager.GetString("msg350")
            End Get
        End Property

        Friend ReadOnly Property msg351() As String
            Get
                Return ResourceManager.GetString("msg351")
            End Get
        End Property

        Friend ReadOnly Property msg352() As String
            Get
                Return ResourceManager.GetString("msg352")
            End Get
        End Property

        Friend ReadOnly Property msg353() As String
            Get
                Return ResourceManager.GetString("msg353")
            End Get
        End Property

        Friend ReadOnly Property msg354() As String
            Get
                Return ResourceManager.GetString("msg354")
            End Get
        End Property

        Friend ReadOnly Property msg355() As String
            Get
                Return ResourceManager.GetString("msg355")
            End Get
        End Property

        Friend ReadOnly Property msg356() As String
            Get
                Return ResourceManager.GetString("msg356")
            End Get
        End Property

        Friend ReadOnly Property msg357() As String
            Get
                Return ResourceManager.GetString("msg357")
            End Get
        End Property

        Friend ReadOnly Property msg358() As String
            Get
                Return ResourceManager.GetString("msg358")
            End Get
        End Property

        Friend ReadOnly Property msg359() As String
            Get
                Return ResourceManager.GetString("msg359")
            End Get
        End Property

        Friend ReadOnly Property msg360() As String
            Get
                Return ResourceManager.GetString("msg360")
            End Get
        End Property

        Friend ReadOnly Property msg361() As String
            Get
                Return ResourceManager.GetString("msg361")
            End Get
        End Property

        Friend ReadOnly Property msg362() As String
            Get
                Return ResourceManager.GetString("msg362")
            End Get
        End Property

        Friend ReadOnly Property msg363() As String
            Get
                Return ResourceManager.GetString("msg363")
            End Get
        End Property

        Friend ReadOnly Property msg364() As String
            Get
                Return ResourceManager.GetString("msg364")
            End Get
        End Property

        Friend ReadOnly Property msg365() As String
            Get
                Return ResourceManager.GetString("msg365")
            End Get
        End Property

        Friend ReadOnly Property msg366() As String
            Get
                Return ResourceManager.GetString("msg366")
            End Get
        End Property

        Friend ReadOnly Property msg367() As String
            Get
                Return ResourceManager.GetString("msg367")
            End Get
        End Property

        Friend ReadOnly Property msg368() As String
            Get
                Return ResourceManager.GetString("msg368")
            End Get
        End Property

        Friend ReadOnly Property msg369() As String
            Get
                Return ResourceManager.GetString("msg369")
            End Get
        End Property

        Friend ReadOnly Property msg370() As String
            Get
                Return ResourceManager.GetString("msg370")
            End Get
        End Property

        Friend ReadOnly Property msg371() As String
            Get
                Return ResourceManager.GetString("msg371")
            End Get
        End Property

        Friend ReadOnly Property msg372() As String
            Get
                Return ResourceManager.GetString("msg372")
            End Get
        End Property

        Friend ReadOnly Property msg373() As String
            Get
                Return ResourceManager.GetString("msg373")
            End Get
        End Property

        Friend ReadOnly Property msg374() As String
            Get
                Return ResourceManager.GetString("msg374")
            End Get
        End Property

        Friend ReadOnly Property msg375() As String
            Get
                Return ResourceManager.GetString("msg375")
            End Get
        End Property

        Friend ReadOnly Property msg376() As String
            Get
                Return ResourceManager.GetString("msg376")
            End Get
        End Property

        Friend ReadOnly Property msg377() As String
            Get
                Return ResourceManager.GetString("msg377")
            End Get
        End Property

        Friend ReadOnly Property msg378() As String
            Get
                Return ResourceManager.GetString("msg378")
            End Get
        End Property

        Friend ReadOnly Property msg379() As String
            Get
                Return ResourceManager.GetString("msg379")
            End Get
        End Property

        Friend ReadOnly Property msg380() As String
            Get
                Return ResourceManager.GetString("msg380")
            End Get
        End Property

        Friend ReadOnly Property msg381() As String
            Get
                Return ResourceManager.GetString("msg381")
            End Get
        End Property

        Friend ReadOnly Property msg382() As String
            Get
                Return ResourceManager.GetString("msg382")
            End Get
        End Property

        Friend ReadOnly Property msg384() As String
            Get
                Return ResourceManager.GetString("msg384")
            End Get
        End Property

        Friend ReadOnly Property msg385() As String
            Get
                Return ResourceManager.GetString("msg385")
            End Get
        End Property

        Friend ReadOnly Property msg386() As String
            Get
                Return ResourceManager.GetString("msg386")
            End Get
        End Property

        Friend ReadOnly Property msg490() As String
            Get
                Return ResourceManager.GetString("msg490")
            End Get
        End Property

        Friend ReadOnly Property msg491() As String
            Get
                Return ResourceManager.GetString("msg491")
            End Get
        End Property

        Friend ReadOnly Property msg500() As String
            Get
                Return ResourceManager.GetString("msg500")
            End Get
        End Property

        Friend ReadOnly Property msg503() As String
            Get
                Return ResourceManager.GetString("msg503")
            End Get
        End Property

        Friend ReadOnly Property msg504() As String
            Get
                Return ResourceManager.GetString("msg504")
            End Get
        End Property

        Friend ReadOnly Property msg505() As String
            Get
                Return ResourceManager.GetString("msg505")
            End Get
        End Property

        Friend ReadOnly Property msg506() As String
            Get
                Return ResourceManager.GetString("msg506")
            End Get
        End Property

        Friend ReadOnly Property msg507() As String
            Get
                Return ResourceManager.GetString("msg507")
            End Get
        End Property

        Friend ReadOnly Property msg508() As String
            Get
                Return ResourceManager.GetString("msg508")
            End Get
        End Property

        Friend ReadOnly Property msg509() As String
            Get
                Return ResourceManager.GetString("msg509")
            End Get
        End Property

        Friend ReadOnly Property msg510() As String
            Get
                Return ResourceManager.GetString("msg510")
            End Get
        End Property

        Friend ReadOnly Property msg511() As String
            Get
                Return ResourceManager.GetString("msg511")
            End Get
        End Property

        Friend ReadOnly Property msg512() As String
            Get
                Return ResourceManager.GetString("msg512")
            End Get
        End Property

        Friend ReadOnly Property msg513() As String
            Get
                Return ResourceManager.GetString("msg513")
            End Get
        End Property

        Friend ReadOnly Property msg516() As String
            Get
                Return ResourceManager.GetString("msg516")
            End Get
        End Property

        Friend ReadOnly Property msg517() As String
            Get
                Return ResourceManager.GetString("msg517")
            End Get
        End Property

        Friend ReadOnly Property msg518() As String
            Get
                Return ResourceManager.GetString("msg518")
            End Get
        End Property

        Friend ReadOnly Property msg519() As String
            Get
                Return ResourceManager.GetString("msg519")
            End Get
        End Property

        Friend ReadOnly Property msg520() As String
            Get
                Return ResourceManager.GetString("msg520")
            End Get
        End Property

        Friend ReadOnly Property msg521() As String
            Get
                Return ResourceManager.GetString("msg521")
            End Get
        End Property

        Friend ReadOnly Property msg522() As String
            Get
                Return ResourceManager.GetString("msg522")
            End Get
        End Property

        Friend ReadOnly Property msg523() As String
            Get
                Return ResourceManager.GetString("msg523")
            End Get
        End Property

        Friend ReadOnly Property msg524() As String
            Get
                Return ResourceManager.GetString("msg524")
            End Get
        End Property

        Friend ReadOnly Property msg525() As String
            Get
                Return ResourceManager.GetString("msg525")
            End Get
        End Property

        Friend ReadOnly Property msg526() As String
            Get
                Return ResourceManager.GetString("msg526")
            End Get
        End Property

        Friend ReadOnly Property msg529() As String
            Get
                Return ResourceManager.GetString("msg529")
            End Get
        End Property

        Friend ReadOnly Property msg530() As String
            Get
                Return ResourceManager.GetString("msg530")
            End Get
        End Property

        Friend ReadOnly Property msg531() As String
            Get
                Return ResourceManager.GetString("msg531")
            End Get
        End Property

        Friend ReadOnly Property msg532() As String
            Get
                Return ResourceManager.GetString("msg532")
            End Get
        End Property

        Friend ReadOnly Property msg533() As String
            Get
                Return ResourceManager.GetString("msg533")
            End Get
        End Property

        Friend ReadOnly Property msg534() As String
            Get
                Return ResourceManager.GetString("msg534")
            End Get
        End Property

        Friend ReadOnly Property msg535() As String
            Get
                Return ResourceManager.GetString("msg535")
            End Get
        End Property

        Friend ReadOnly Property msg536() As String
            Get
                Return ResourceManager.GetString("msg536")
            End Get
        End Property

        Friend ReadOnly Property msg537() As String
            Get
                Return ResourceManager.GetString("msg537")
            End Get
        End Property

        Friend ReadOnly Property msg538() As String
            Get
                Return ResourceManager.GetString("msg538")
            End Get
        End Property

        Friend ReadOnly Property msg539() As String
            Get
                Return ResourceManager.GetString("msg539")
            End Get
        End Property

        Friend ReadOnly Property msg542() As String
            Get
                Return ResourceManager.GetString("msg542")
            End Get
        End Property

        Friend ReadOnly Property msg543() As String
            Get
                Return ResourceManager.GetString("msg543")
            End Get
        End Property

        Friend ReadOnly Property msg544() As String
            Get
                Return ResourceManager.GetString("msg544")
            End Get
        End Property

        Friend ReadOnly Property msg545() As String
            Get
                Return ResourceManager.GetString("msg545")
            End Get
        End Property

        Friend ReadOnly Property msg546() As String
            Get
                Return ResourceManager.GetString("msg546")
            End Get
        End Property

        Friend ReadOnly Property msg547() As String
            Get
                Return ResourceManager.GetString("msg547")
            End Get
        End Property

        Friend ReadOnly Property msg548() As String
            Get
                Return ResourceManager.GetString("msg548")
            End Get
        End Property

        Friend ReadOnly Property msg549() As String
            Get
                Return ResourceManager.GetString("msg549")
            End Get
        End Property

        Friend ReadOnly Property msg550() As String
            Get
                Return ResourceManager.GetString("msg550")
            End Get
        End Property

        Friend ReadOnly Property msg551() As String
            Get
                Return ResourceManager.GetString("msg551")
            End Get
        End Property

        Friend ReadOnly Property msg552() As String
            Get
                Return ResourceManager.GetString("msg552")
            End Get
        End Property

        Friend ReadOnly Property msg555() As String
            Get
                Return ResourceManager.GetString("msg555")
            End Get
        End Property

        Friend ReadOnly Property msg556() As String
            Get
                Return ResourceManager.GetString("msg556")
            End Get
        End Property

        Friend ReadOnly Property msg557() As String
            Get
                Return ResourceManager.GetString("msg557")
            End Get
        End Property

        Friend ReadOnly Property msg558() As String
            Get
                Return ResourceManager.GetString("msg558")
            End Get
        End Property

        Friend ReadOnly Property msg559() As String
            Get
                Return ResourceManager.GetString("msg559")
            End Get
        End Property

        Friend ReadOnly Property msg560() As String
            Get
                Return ResourceManager.GetString("msg560")
            End Get
        End Property

        Friend ReadOnly Property msg561() As String
            Get
                Return ResourceManager.GetString("msg561")
            End Get
        End Property

        Friend ReadOnly Property msg562() As String
            Get
                Return ResourceManager.GetString("msg562")
            End Get
        End Property

        Friend ReadOnly Property msg563() As String
            Get
                Return ResourceManager.GetString("msg563")
            End Get
        End Property

        Friend ReadOnly Property msg564() As String
            Get
                Return ResourceManager.GetString("msg564")
            End Get
        End Property

        Friend ReadOnly Property msg565() As String
            Get
                Return ResourceManager.GetString("msg565")
            End Get
        End Property

        Friend ReadOnly Property msg568() As String
            Get
                Return ResourceManager.GetString("msg568")
            End Get
        End Property

        Friend ReadOnly Property msg569() As String
            Get
                Return ResourceManager.GetString("msg569")
            End Get
        End Property

        Friend ReadOnly Property msg570() As String
            Get
                Return ResourceManager.GetString("msg570")
            End Get
        End Property

        Friend ReadOnly Property msg571() As String
            Get
                Return ResourceManager.GetString("msg571")
            End Get
        End Property

        Friend ReadOnly Property msg572() As String
            Get
                Return ResourceManager.GetString("msg572")
            End Get
        End Property

        Friend ReadOnly Property msg573() As String
            Get
                Return ResourceManager.GetString("msg573")
            End Get
        End Property

        Friend ReadOnly Property msg574() As String
            Get
                Return ResourceManager.GetString("msg574")
            End Get
        End Property

        Friend ReadOnly Property msg575() As String
            Get
                Return ResourceManager.GetString("msg575")
            End Get
        End Property

        Friend ReadOnly Property msg576() As String
            Get
                Return ResourceManager.GetString("msg576")
            End Get
        End Property

        Friend ReadOnly Property msg577() As String
            Get
                Return ResourceManager.GetString("msg577")
            End Get
        End Property

        Friend ReadOnly Property msg578() As String
            Get
                Return ResourceManager.GetString("msg578")
            End Get
        End Property

        Friend ReadOnly Property msg581() As String
            Get
                Return ResourceManager.GetString("msg581")
            End Get
        End Property

        Friend ReadOnly Property msg582() As String
            Get
                Return ResourceManager.GetString("msg582")
            End Get
        End Property

        Friend ReadOnly Property msg583() As String
            Get
                Return ResourceManager.GetString("msg583")
            End Get
        End Property

        Friend ReadOnly Property msg584() As String
            Get
                Return ResourceManager.GetString("msg584")
            End Get
        End Property

        Friend ReadOnly Property msg585() As String
            Get
                Return ResourceManager.GetString("msg585")
            End Get
        End Property

        Friend ReadOnly Property msg586() As String
            Get
                Return ResourceManager.GetString("msg586")
            End Get
        End Property

        Friend ReadOnly Property msg587() As String
            Get
                Return ResourceManager.GetString("msg587")
            End Get
        End Property

        Friend ReadOnly Property msg588() As String
            Get
                Return ResourceManager.GetString("msg588")
            End Get
        End Property

        Friend ReadOnly Property msg589() As String
            Get
                Return ResourceManager.GetString("msg589")
            End Get
        End Property

        Friend ReadOnly Property msg590() As String
            Get
                Return ResourceManager.GetString("msg590")
            End Get
        End Property

        Friend ReadOnly Property msg591() As String
            Get
                Return ResourceManager.GetString("msg591")
            End Get
        End Property

        Friend ReadOnly Property msg594() As String
            Get
                Return ResourceManager.GetString("msg594")
            End Get
        End Property

        Friend ReadOnly Property msg595() As String
            Get
                Return ResourceManager.GetString("msg595")
            End Get
        End Property

        Friend ReadOnly Property msg596() As String
            Get
                Return ResourceManager.GetString("msg596")
            End Get
        End Property

        Friend ReadOnly Property msg597() As String
            Get
                Return ResourceManager.GetString("msg597")
            End Get
        End Property

        Friend ReadOnly Property msg598() As String
            Get
                Return ResourceManager.GetString("msg598")
            End Get
        End Property

        Friend ReadOnly Property msg599() As String
            Get
                Return ResourceManager.GetString("msg599")
            End Get
        End Property

        Friend ReadOnly Property msg600() As String
            Get
                Return ResourceManager.GetString("msg600")
            End Get
        End Property

        Friend ReadOnly Property msg601() As String
            Get
                Return ResourceManager.GetString("msg601")
            End Get
        End Property

        Friend ReadOnly Property msg602() As String
            Get
                Return ResourceManager.GetString("msg602")
            End Get
        End Property

        Friend ReadOnly Property msg603() As String
            Get
                Return ResourceManager.GetString("msg603")
            End Get
        End Property

        Friend ReadOnly Property msg604() As String
            Get
                Return ResourceManager.GetString("msg604")
            End Get
        End Property

        Friend ReadOnly Property msg607() As String
            Get
                Return ResourceManager.GetString("msg607")
            End Get
        End Property

        Friend ReadOnly Property msg608() As String
            Get
                Return ResourceManager.GetString("msg608")
            End Get
        End Property

        Friend ReadOnly Property msg609() As String
            Get
                Return ResourceManager.GetString("msg609")
            End Get
        End Property

        Friend ReadOnly Property msg610() As String
            Get
                Return ResourceManager.GetString("msg610")
            End Get
        End Property

        Friend ReadOnly Property msg611() As String
            Get
                Return ResourceManager.GetString("msg611")
            End Get
        End Property

        Friend ReadOnly Property msg612() As String
            Get
                Return ResourceManager.GetString("msg612")
            End Get
        End Property

        Friend ReadOnly Property msg613() As String
            Get
                Return ResourceManager.GetString("msg613")
            End Get
        End Property

        Friend ReadOnly Property msg614() As String
            Get
                Return ResourceManager.GetString("msg614")
            End Get
        End Property

        Friend ReadOnly Property msg615() As String
            Get
                Return ResourceManager.GetString("msg615")
            End Get
        End Property

        Friend ReadOnly Property msg616() As String
            Get
                Return ResourceManager.GetString("msg616")
            End Get
        End Property

        Friend ReadOnly Property msg617() As String
            Get
                Return ResourceManager.GetString("msg617")
            End Get
        End Property

        Friend ReadOnly Property msg620() As String
            Get
                Return ResourceManager.GetString("msg620")
            End Get
        End Property

        Friend ReadOnly Property msg621() As String
            Get
                Return ResourceManager.GetString("msg621")
            End Get
        End Property

        Friend ReadOnly Property msg622() As String
            Get
                Return ResourceManager.GetString("msg622")
            End Get
        End Property

        Friend ReadOnly Property msg623() As String
            Get
                Return ResourceManager.GetString("msg623")
            End Get
        End Property

        Friend ReadOnly Property msg624() As String
            Get
                Return ResourceManager.GetString("msg624")
            End Get
        End Property

        Friend ReadOnly Property msg625() As String
            Get
                Return ResourceManager.GetString("msg625")
            End Get
        End Property

        Friend ReadOnly Property msg626() As String
            Get
                Return ResourceManager.GetString("msg626")
            End Get
        End Property

        Friend ReadOnly Property msg627() As String
            Get
                Return ResourceManager.GetString("msg627")
            End Get
        End Property

        Friend ReadOnly Property msg628() As String
            Get
                Return ResourceManager.GetString("msg628")
            End Get
        End Property

        Friend ReadOnly Property msg629() As String
            Get
                Return ResourceManager.GetString("msg629")
            End Get
        End Property

        Friend ReadOnly Property msg630() As String
            Get
                Return ResourceManager.GetString("msg630")
            End Get
        End Property

        Friend ReadOnly Property msg633() As String
            Get
                Return ResourceManager.GetString("msg633")
            End Get
        End Property

        Friend ReadOnly Property msg634() As String
            Get
                Return ResourceManager.GetString("msg634")
            End Get
        End Property

        Friend ReadOnly Property msg635() As String
            Get
                Return ResourceManager.GetString("msg635")
            End Get
        End Property

        Friend ReadOnly Property msg636() As String
            Get
                Return ResourceManager.GetString("msg636")
            End Get
        End Property

        Friend ReadOnly Property msg637() As String
            Get
                Return ResourceManager.GetString("msg637")
            End Get
        End Property

        Friend ReadOnly Property msg638() As String
            Get
                Return ResourceManager.GetString("msg638")
            End Get
        End Property

        Friend ReadOnly Property msg639() As String
            Get
                Return ResourceManager.GetString("msg639")
            End Get
        End Property

        Friend ReadOnly Property msg640() As String
            Get
                Return ResourceManager.GetString("msg640")
            End Get
        End Property

        Friend ReadOnly Property msg641() As String
            Get
                Return ResourceManager.GetString("msg641")
            End Get
        End Property

        Friend ReadOnly Property msg642() As String
            Get
                Return ResourceManager.GetString("msg642")
            End Get
        End Property

        Friend ReadOnly Property msg643() As String
            Get
                Return ResourceManager.GetString("msg643")
            End Get
        End Property

        Friend ReadOnly Property msg646() As String
            Get
                Return ResourceManager.GetString("msg646")
            End Get
        End Property

        Friend ReadOnly Property msg647() As String
            Get
                Return ResourceManager.GetString("msg647")
            End Get
        End Property

        Friend ReadOnly Property msg648() As String
            Get
                Return ResourceManager.GetString("msg648")
            End Get
        End Property

        Friend ReadOnly Property msg649() As String
            Get
                Return ResourceManager.GetString("msg649")
            End Get
        End Property

        Friend ReadOnly Property msg650() As String
            Get
                Return ResourceManager.GetString("msg650")
            End Get
        End Property

        Friend ReadOnly Property msg651() As String
            Get
                Return ResourceManager.GetString("msg651")
            End Get
        End Property

        Friend ReadOnly Property msg652() As String
            Get
                Return ResourceManager.GetString("msg652")
            End Get
        End Property

        Friend ReadOnly Property msg653() As String
            Get
                Return ResourceManager.GetString("msg653")
            End Get
        End Property

        Friend ReadOnly Property msg654() As String
            Get
                Return ResourceManager.GetString("msg654")
            End Get
        End Property

        Friend ReadOnly Property msg655() As String
            Get
                Return ResourceManager.GetString("msg655")
            End Get
        End Property

        Friend ReadOnly Property msg656() As String
            Get
                Return ResourceManager.GetString("msg656")
            End Get
        End Property

        Friend ReadOnly Property msg659() As String
            Get
                Return ResourceManager.GetString("msg659")
            End Get
        End Property

        Friend ReadOnly Property msg660() As String
            Get
                Return ResourceManager.GetString("msg660")
            End Get
        End Property

        Friend ReadOnly Property msg661() As String
            Get
                Return ResourceManager.GetString("msg661")
            End Get
        End Property

        Friend ReadOnly Property msg662() As String
            Get
                Return ResourceManager.GetString("msg662")
            End Get
        End Property

        Friend ReadOnly Property msg663() As String
            Get
                Return ResourceManager.GetString("msg663")
            End Get
        End Property

        Friend ReadOnly Property msg664() As String
            Get
                Return ResourceManager.GetString("msg664")
            End Get
        End Property

        Friend ReadOnly Property msg665() As String
            Get
                Return ResourceManager.GetString("msg665")
            End Get
        End Property

        Friend ReadOnly Property msg666() As String
            Get
                Return ResourceManager.GetString("msg666")
            End Get
        End Property

        Friend ReadOnly Property msg667() As String
            Get
                Return ResourceManager.GetString("msg667")
            End Get
        End Property

        Friend ReadOnly Property msg668() As String
            Get
                Return ResourceManager.GetString("msg668")
            End Get
        End Property

        Friend ReadOnly Property msg669() As String
            Get
                Return ResourceManager.GetString("msg669")
            End Get
        End Property

        Friend ReadOnly Property msg672() As String
            Get
                Return ResourceManager.GetString("msg672")
            End Get
        End Property

        Friend ReadOnly Property msg673() As String
            Get
                Return ResourceManager.GetString("msg673")
            End Get
        End Property

        Friend ReadOnly Property msg674() As String
            Get
                Return ResourceManager.GetString("msg674")
            End Get
        End Property

        Friend ReadOnly Property msg675() As String
            Get
                Return ResourceManager.GetString("msg675")
            End Get
        End Property

        Friend ReadOnly Property msg676() As String
            Get
                Return ResourceManager.GetString("msg676")
            End Get
        End Property

        Friend ReadOnly Property msg677() As String
            Get
                Return ResourceManager.GetString("msg677")
            End Get
        End Property

        Friend ReadOnly Property msg678() As String
            Get
                Return ResourceManager.GetString("msg678")
            End Get
        End Property

        Friend ReadOnly Property msg679() As String
            Get
                Return ResourceManager.GetString("msg679")
            End Get
        End Property

        Friend ReadOnly Property msg680() As String
            Get
                Return ResourceManager.GetString("msg680")
            End Get
        End Property

        Friend ReadOnly Property msg681() As String
            Get
                Return ResourceManager.GetString("msg681")
            End Get
        End Property

        Friend ReadOnly Property msg682() As String
            Get
                Return ResourceManager.GetString("msg682")
            End Get
        End Property

        Friend ReadOnly Property msg685() As String
            Get
                Return ResourceManager.GetString("msg685")
            End Get
        End Property

        Friend ReadOnly Property msg686() As String
            Get
                Return ResourceManager.GetString("msg686")
            End Get
        End Property

        Friend ReadOnly Property msg687() As String
            Get
                Return ResourceManager.GetString("msg687")
            End Get
        End Property

        Friend ReadOnly Property msg688() As String
            Get
                Return ResourceManager.GetString("msg688")
            End Get
        End Property

        Friend ReadOnly Property msg689() As String
            Get
                Return ResourceManager.GetString("msg689")
            End Get
        End Property

        Friend ReadOnly Property msg690() As String
            Get
                Return ResourceManager.GetString("msg690")
            End Get
        End Property

        Friend ReadOnly Property msg691() As String
            Get
                Return ResourceManager.GetString("msg691")
            End Get
        End Property

        Friend ReadOnly Property msg692() As String
            Get
                Return ResourceManager.GetString("msg692")
            End Get
        End Property

        Friend ReadOnly Property msg693() As String
            Get
                Return ResourceManager.GetString("msg693")
            End Get
        End Property

        Friend ReadOnly Property msg694() As String
            Get
                Return ResourceManager.GetString("msg694")
            End Get
        End Property

        Friend ReadOnly Property msg695() As String
            Get
                Return ResourceManager.GetString("msg695")
            End Get
        End Property

        Friend ReadOnly Property msg703() As String
            Get
                Return ResourceManager.GetString("msg703")
            End Get
        End Property

        Friend ReadOnly Property msg704() As String
            Get
                Return ResourceManager.GetString("msg704")
            End Get
        End Property

        Friend ReadOnly Property msg705() As String
            Get
                Return ResourceManager.GetString("msg705")
            End Get
        End Property

        Friend ReadOnly Property msg706() As String
            Get
                Return ResourceManager.GetString("msg706")
            End Get
        End Property

        Friend ReadOnly Property msg709() As String
            Get
                Return ResourceManager.GetString("msg709")
            End Get
        End Property

        Friend ReadOnly Property msg710() As String
            Get
                Return ResourceManager.GetString("msg710")
            End Get
        End Property

        Friend ReadOnly Property msg711() As String
            Get
                Return ResourceManager.GetString("msg711")
            End Get
        End Property

        Friend ReadOnly Property msg712() As String
            Get
                Return ResourceManager.GetString("msg712")
            End Get
        End Property

        Friend ReadOnly Property msg713() As String
            Get
                Return ResourceManager.GetString("msg713")
            End Get
        End Property

        Friend ReadOnly Property msg714() As String
            Get
                Return ResourceManager.GetString("msg714")
            End Get
        End Property

        Friend ReadOnly Property msg715() As String
            Get
                Return ResourceManager.GetString("msg715")
            End Get
        End Property

        Friend ReadOnly Property msg716() As String
            Get
                Return ResourceManager.GetString("msg716")
            End Get
        End Property

        Friend ReadOnly Property msg717() As String
            Get
                Return ResourceManager.GetString("msg717")
            End Get
        End Property

        Friend ReadOnly Property msg718() As String
            Get
                Return ResourceManager.GetString("msg718")
            End Get
        End Property

        Friend ReadOnly Property msg719() As String
            Get
                Return ResourceManager.GetString("msg719")
            End Get
        End Property

        Friend ReadOnly Property msg720() As String
            Get
                Return ResourceManager.GetString("msg720")
            End Get
        End Property

        Friend ReadOnly Property msg721() As String
            Get
                Return ResourceManager.GetString("msg721")
            End Get
        End Property

        Friend ReadOnly Property msg722() As String
            Get
                Return ResourceManager.GetString("msg722")
            End Get
        End Property

        Friend ReadOnly Property msg723() As String
            Get
                Return ResourceManager.GetString("msg723")
            End Get
        End Property

        Friend ReadOnly Property msg724() As String
            Get
                Return ResourceManager.GetString("msg724")
            End Get
        End Property

        Friend ReadOnly Property msg725() As String
            Get
                Return ResourceManager.GetString("msg725")
            End Get
        End Property

        Friend ReadOnly Property msg726() As String
            Get
                Return ResourceManager.GetString("msg726")
            End Get
        End Property

        Friend ReadOnly Property msg727() As String
            Get
                Return ResourceManager.GetString("msg727")
            End Get
        End Property

        Friend ReadOnly Property msg728() As String
            Get
                Return ResourceManager.GetString("msg728")
            End Get
        End Property

        Friend ReadOnly Property msg729() As String
            Get
                Return ResourceManager.GetString("msg729")
            End Get
        End Property

        Friend ReadOnly Property msg730() As String
            Get
                Return ResourceManager.GetString("msg730")
            End Get
        End Property

        Friend ReadOnly Property msg731() As String
            Get
                Return ResourceManager.GetString("msg731")
            End Get
        End Property

        Friend ReadOnly Property msg732() As String
            Get
                Return ResourceManager.GetString("msg732")
            End Get
        End Property

        Friend ReadOnly Property msg733() As String
            Get
                Return ResourceManager.GetString("msg733")
            End Get
        End Property

        Friend ReadOnly Property msg734() As String
            Get
                Return ResourceManager.GetString("msg734")
            End Get
        End Property

        Friend ReadOnly Property msg735() As String
            Get
                Return ResourceManager.GetString("msg735")
            End Get
        End Property

        Friend ReadOnly Property msg736() As String
            Get
                Return ResourceManager.GetString("msg736")
            End Get
        End Property

        Friend ReadOnly Property msg737() As String
            Get
                Return ResourceManager.GetString("msg737")
            End Get
        End Property

        Friend ReadOnly Property msg738() As String
            Get
                Return ResourceManager.GetString("msg738")
            End Get
        End Property

        Friend ReadOnly Property msg739() As String
            Get
                Return ResourceManager.GetString("msg739")
            End Get
        End Property

        Friend ReadOnly Property msg740() As String
            Get
                Return ResourceManager.GetString("msg740")
            End Get
        End Property

        Friend ReadOnly Property msg741() As String
            Get
                Return ResourceManager.GetString("msg741")
            End Get
        End Property

        Friend ReadOnly Property msg742() As String
            Get
                Return ResourceManager.GetString("msg742")
            End Get
        End Property

        Friend ReadOnly Property msg743() As String
            Get
                Return ResourceManager.GetString("msg743")
            End Get
        End Property

        Friend ReadOnly Property msg744() As String
            Get
                Return ResourceManager.GetString("msg744")
            End Get
        End Property

        Friend ReadOnly Property msg745() As String
            Get
                Return ResourceManager.GetString("msg745")
            End Get
        End Property

        Friend ReadOnly Property msg746() As String
            Get
                Return ResourceManager.GetString("msg746")
            End Get
        End Property

        Friend ReadOnly Property msg747() As String
            Get
                Return ResourceManager.GetString("msg747")
            End Get
        End Property

        Friend ReadOnly Property msg748() As String
            Get
                Return ResourceManager.GetString("msg748")
            End Get
        End Property

        Friend ReadOnly Property msg749() As String
            Get
                Return ResourceManager.GetString("msg749")
            End Get
        End Property

        Friend ReadOnly Property msg750() As String
            Get
                Return ResourceManager.GetString("msg750")
            End Get
        End Property

        Friend ReadOnly Property msg751() As String
            Get
                Return ResourceManager.GetString("msg751")
            End Get
        End Property

        Friend ReadOnly Property msg752() As String
            Get
                Return ResourceManager.GetString("msg752")
            End Get
        End Property

        Friend ReadOnly Property msg753() As String
            Get
                Return ResourceManager.GetString("msg753")
            End Get
        End Property

        Friend ReadOnly Property msg754() As String
            Get
                Return ResourceManager.GetString("msg754")
            End Get
        End Property

        Friend ReadOnly Property msg755() As String
            Get
                Return ResourceManager.GetString("msg755")
            End Get
        End Property

        Friend ReadOnly Property msg756() As String
            Get
                Return ResourceManager.GetString("msg756")
            End Get
        End Property

        Friend ReadOnly Property msg757() As String
            Get
                Return ResourceManager.GetString("msg757")
            End Get
        End Property

        Friend ReadOnly Property msg758() As String
            Get
                Return ResourceManager.GetString("msg758")
            End Get
        End Property

        Friend ReadOnly Property msg759() As String
            Get
                Return ResourceManager.GetString("msg759")
            End Get
        End Property

        Friend ReadOnly Property msg760() As String
            Get
                Return ResourceManager.GetString("msg760")
            End Get
        End Property

        Friend ReadOnly Property msg761() As String
            Get
                Return ResourceManager.GetString("msg761")
            End Get
        End Property

        Friend ReadOnly Property msg762() As String
            Get
                Return ResourceManager.GetString("msg762")
            End Get
        End Property

        Friend ReadOnly Property msg763() As String
            Get
                Return ResourceManager.GetString("msg763")
            End Get
        End Property

        Friend ReadOnly Property msg764() As String
            Get
                Return ResourceManager.GetString("msg764")
            End Get
        End Property

        Friend ReadOnly Property msg765() As String
            Get
                Return ResourceManager.GetString("msg765")
            End Get
        End Property

        Friend ReadOnly Property msg766() As String
            Get
                Return ResourceManager.GetString("msg766")
            End Get
        End Property

        Friend ReadOnly Property msg767() As String
            Get
                Return ResourceManager.GetString("msg767")
            End Get
        End Property

        Friend ReadOnly Property msg768() As String
            Get
                Return ResourceManager.GetString("msg768")
            End Get
        End Property

        Friend ReadOnly Property msg769() As String
            Get
                Return ResourceManager.GetString("msg769")
            End Get
        End Property

        Friend ReadOnly Property msg770() As String
            Get
                Return ResourceManager.GetString("msg770")
            End Get
        End Property

        Friend ReadOnly Property msg771() As String
            Get
                Return ResourceManager.GetString("msg771")
            End Get
        End Property

        Friend ReadOnly Property msg772() As String
            Get
                Return ResourceManager.GetString("msg772")
            End Get
        End Property

        Friend ReadOnly Property msg773() As String
            Get
                Return ResourceManager.GetString("msg773")
            End Get
        End Property

        Friend ReadOnly Property msg774() As String
            Get
                Return ResourceManager.GetString("msg774")
            End Get
        End Property

        Friend ReadOnly Property msg775() As String
            Get
                Return ResourceManager.GetString("msg775")
            End Get
        End Property

        Friend ReadOnly Property msg776() As String
            Get
                Return ResourceManager.GetString("msg776")
            End Get
        End Property

        Friend ReadOnly Property msg777() As String
            Get
                Return ResourceManager.GetString("msg777")
            End Get
        End Property

        Friend ReadOnly Property msg778() As String
            Get
                Return ResourceManager.GetString("msg778")
            End Get
        End Property

        Friend ReadOnly Property msg779() As String
            Get
                Return ResourceManager.GetString("msg779")
            End Get
        End Property

        Friend ReadOnly Property msg780() As String
            Get
                Return ResourceManager.GetString("msg780")
            End Get
        End Property

        Friend ReadOnly Property msg781() As String
            Get
                Return ResourceManager.GetString("msg781")
            End Get
        End Property

        Friend ReadOnly Property msg782() As String
            Get
                Return ResourceManager.GetString("msg782")
            End Get
        End Property

        Friend ReadOnly Property msg783() As String
            Get
                Return ResourceManager.GetString("msg783")
            End Get
        End Property

        Friend ReadOnly Property msg784() As String
            Get
                Return ResourceManager.GetString("msg784")
            End Get
        End Property

        Friend ReadOnly Property msg785() As String
            Get
                Return ResourceManager.GetString("msg785")
            End Get
        End Property

        Friend ReadOnly Property msg786() As String
            Get
                Return ResourceManager.GetString("msg786")
            End Get
        End Property

        Friend ReadOnly Property msg787() As String
            Get
                Return ResourceManager.GetString("msg787")
            End Get
        End Property

        Friend ReadOnly Property msg788() As String
            Get
                Return ResourceManager.GetString("msg788")
            End Get
        End Property

        Friend ReadOnly Property msg789() As String
            Get
                Return ResourceManager.GetString("msg789")
            End Get
        End Property

        Friend ReadOnly Property msg790() As String
            Get
                Return ResourceManager.GetString("msg790")
            End Get
        End Property

        Friend ReadOnly Property msg791() As String
            Get
                Return ResourceManager.GetString("msg791")
            End Get
        End Property

        Friend ReadOnly Property msg792() As String
            Get
                Return ResourceManager.GetString("msg792")
            End Get
        End Property

        Friend ReadOnly Property msg793() As String
            Get
                Return ResourceManager.GetString("msg793")
            End Get
        End Property

        Friend ReadOnly Property msg794() As String
            Get
                Return ResourceManager.GetString("msg794")
            End Get
        End Property

        Friend ReadOnly Property msg795() As String
            Get
                Return ResourceManager.GetString("msg795")
            End Get
        End Property

        Friend ReadOnly Property msg796() As String
            Get
                Return ResourceManager.GetString("msg796")
            End Get
        End Property

        Friend ReadOnly Property msg797() As String
            Get
                Return ResourceManager.GetString("msg797")
            End Get
        End Property

        Friend ReadOnly Property msg798() As String
            Get
                Return ResourceManager.GetString("msg798")
            End Get
        End Property

        Friend ReadOnly Property msg799() As String
            Get
                Return ResourceManager.GetString("msg799")
            End Get
        End Property

        Friend ReadOnly Property msg800() As String
            Get
                Return ResourceManager.GetString("msg800")
            End Get
        End Property

        Friend ReadOnly Property msg801() As String
            Get
                Return ResourceManager.GetString("msg801")
            End Get
        End Property

        Friend ReadOnly Property msg802() As String
            Get
                Return ResourceManager.GetString("msg802")
            End Get
        End Property

        Friend ReadOnly Property msg803() As String
            Get
                Return ResourceManager.GetString("msg803")
            End Get
        End Property

        Friend ReadOnly Property msg804() As String
            Get
                Return ResourceManager.GetString("msg804")
            End Get
        End Property

        Friend ReadOnly Property msg805() As String
            Get
                Return ResourceManager.GetString("msg805")
            End Get
        End Property

        Friend ReadOnly Property msg806() As String
            Get
                Return ResourceManager.GetString("msg806")
            End Get
        End Property

        Friend ReadOnly Property msg807() As String
            Get
                Return ResourceManager.GetString("msg807")
            End Get
        End Property

        Friend ReadOnly Property msg808() As String
            Get
                Return ResourceManager.GetString("msg808")
            End Get
        End Property

        Friend ReadOnly Property msg809() As String
            Get
                Return ResourceManager.GetString("msg809")
            End Get
        End Property

        Friend ReadOnly Property msg810() As String
            Get
                Return ResourceManager.GetString("msg810")
            End Get
        End Property

        Friend ReadOnly Property msg811() As String
            Get
                Return ResourceManager.GetString("msg811")
            End Get
        End Property

        Friend ReadOnly Property msg812() As String
            Get
                Return ResourceManager.GetString("msg812")
            End Get
        End Property

        Friend ReadOnly Property msg813() As String
            Get
                Return ResourceManager.GetString("msg813")
            End Get
        End Property

        Friend ReadOnly Property msg814() As String
            Get
                Return ResourceManager.GetString("msg814")
            End Get
        End Property

        Friend ReadOnly Property msg815() As String
            Get
                Return ResourceManager.GetString("msg815")
            End Get
        End Property

        Friend ReadOnly Property msg816() As String
            Get
                Return ResourceManager.GetString("msg816")
            End Get
        End Property

        Friend ReadOnly Property msg817() As String
            Get
                Return ResourceManager.GetString("msg817")
            End Get
        End Property

        Friend ReadOnly Property msg818() As String
            Get
                Return ResourceManager.GetString("msg818")
            End Get
        End Property

        Friend ReadOnly Property msg819() As String
            Get
                Return ResourceManager.GetString("msg819")
            End Get
        End Property

        Friend ReadOnly Property msg820() As String
            Get
                Return ResourceManager.GetString("msg820")
            End Get
        End Property

        Friend ReadOnly Property msg821() As String
            Get
                Return ResourceManager.GetString("msg821")
            End Get
        End Property

        Friend ReadOnly Property msg822() As String
            Get
                Return ResourceManager.GetString("msg822")
            End Get
        End Property

        Friend ReadOnly Property msg823() As String
            Get
                Return ResourceManager.GetString("msg823")
            End Get
        End Property

        Friend ReadOnly Property msg824() As String
            Get
                Return ResourceManager.GetString("msg824")
            End Get
        End Property

        Friend ReadOnly Property msg825() As String
            Get
                Return ResourceManager.GetString("msg825")
            End Get
        End Property

        Friend ReadOnly Property msg826() As String
            Get
                Return ResourceManager.GetString("msg826")
            End Get
        End Property

        Friend ReadOnly Property msg827() As String
            Get
                Return ResourceManager.GetString("msg827")
            End Get
        End Property

        Friend ReadOnly Property msg828() As String
            Get
                Return ResourceManager.GetString("msg828")
            End Get
        End Property

        Friend ReadOnly Property msg829() As String
            Get
                Return ResourceManager.GetString("msg829")
            End Get
        End Property

        Friend ReadOnly Property msg830() As String
            Get
                Return ResourceManager.GetString("msg830")
            End Get
        End Property

        Friend ReadOnly Property msg831() As String
            Get
                Return ResourceManager.GetString("msg831")
            End Get
        End Property

        Friend ReadOnly Property msg832() As String
            Get
                Return ResourceManager.GetString("msg832")
            End Get
        End Property

        Friend ReadOnly Property msg833() As String
            Get
                Return ResourceManager.GetString("msg833")
            End Get
        End Property

        Friend ReadOnly Property msg834() As String
            Get
                Return ResourceManager.GetString("msg834")
            End Get
        End Property

        Friend ReadOnly Property msg835() As String
            Get
                Return ResourceManager.GetString("msg835")
            End Get
        End Property

        Friend ReadOnly Property msg836() As String
            Get
                Return ResourceManager.GetString("msg836")
            End Get
        End Property

        Friend ReadOnly Property msg837() As String
            Get
                Return ResourceManager.GetString("msg837")
            End Get
        End Property

        Friend ReadOnly Property msg838() As String
            Get
                Return ResourceManager.GetString("msg838")
            End Get
        End Property

        Friend ReadOnly Property msg839() As String
            Get
                Return ResourceManager.GetString("msg839")
            End Get
        End Property

        Friend ReadOnly Property msg840() As String
            Get
                Return ResourceManager.GetString("msg840")
            End Get
        End Property

        Friend ReadOnly Property msg841() As String
            Get
                Return ResourceManager.GetString("msg841")
            End Get
        End Property

        Friend ReadOnly Property msg842() As String
            Get
                Return ResourceManager.GetString("msg842")
            End Get
        End Property

        Friend ReadOnly Property msg843() As String
            Get
                Return ResourceManager.GetString("msg843")
            End Get
        End Property

        Friend ReadOnly Property msg844() As String
            Get
                Return ResourceManager.GetString("msg844")
            End Get
        End Property

        Friend ReadOnly Property msg845() As String
            Get
                Return ResourceManager.GetString("msg845")
            End Get
        End Property

        Friend ReadOnly Property msg846() As String
            Get
                Return ResourceManager.GetString("msg846")
            End Get
        End Property

        Friend ReadOnly Property msg847() As String
            Get
                Return ResourceManager.GetString("msg847")
            End Get
        End Property

        Friend ReadOnly Property msg848() As String
            Get
                Return ResourceManager.GetString("msg848")
            End Get
        End Property

        Friend ReadOnly Property msg849() As String
            Get
                Return ResourceManager.GetString("msg849")
            End Get
        End Property

        Friend ReadOnly Property msg850() As String
            Get
                Return ResourceManager.GetString("msg850")
            End Get
        End Property

        Friend ReadOnly Property msg851() As String
            Get
                Return ResourceManager.GetString("msg851")
            End Get
        End Property

        Friend ReadOnly Property msg852() As String
            Get
                Return ResourceManager.GetString("msg852")
            End Get
        End Property

        Friend ReadOnly Property msg853() As String
            Get
                Return ResourceManager.GetString("msg853")
            End Get
        End Property

        Friend ReadOnly Property msg854() As String
            Get
                Return ResourceManager.GetString("msg854")
            End Get
        End Property

        Friend ReadOnly Property msg855() As String
            Get
                Return ResourceManager.GetString("msg855")
            End Get
        End Property

        Friend ReadOnly Property msg856() As String
            Get
                Return ResourceManager.GetString("msg856")
            End Get
        End Property

        Friend ReadOnly Property msg857() As String
            Get
                Return ResourceManager.GetString("msg857")
            End Get
        End Property

        Friend ReadOnly Property msg858() As String
            Get
                Return ResourceManager.GetString("msg858")
            End Get
        End Property

        Friend ReadOnly Property msg859() As String
            Get
                Return ResourceManager.GetString("msg859")
            End Get
        End Property

        Friend ReadOnly Property msg860() As String
            Get
                Return ResourceManager.GetString("msg860")
            End Get
        End Property

        Friend ReadOnly Property msg861() As String
            Get
                Return ResourceManager.GetString("msg861")
            End Get
        End Property

        Friend ReadOnly Property msg862() As String
            Get
                Return ResourceManager.GetString("msg862")
            End Get
        End Property

        Friend ReadOnly Property msg863() As String
            Get
                Return ResourceManager.GetString("msg863")
            End Get
        End Property

        Friend ReadOnly Property msg864() As String
            Get
                Return ResourceManager.GetString("msg864")
            End Get
        End Property

        Friend ReadOnly Property msg865() As String
            Get
                Return ResourceManager.GetString("msg865")
            End Get
        End Property

        Friend ReadOnly Property msg866() As String
            Get
                Return ResourceManager.GetString("msg866")
            End Get
        End Property

        Friend ReadOnly Property msg867() As String
            Get
                Return ResourceManager.GetString("msg867")
            End Get
        End Property

        Friend ReadOnly Property msg868() As String
            Get
                Return ResourceManager.GetString("msg868")
            End Get
        End Property

        Friend ReadOnly Property msg869() As String
            Get
                Return ResourceManager.GetString("msg869")
            End Get
        End Property

        Friend ReadOnly Property msg870() As String
            Get
                Return ResourceManager.GetString("msg870")
            End Get
        End Property

        Friend ReadOnly Property msg871() As String
            Get
                Return ResourceManager.GetString("msg871")
            End Get
        End Property

        Friend ReadOnly Property msg872() As String
            Get
                Return ResourceManager.GetString("msg872")
            End Get
        End Property

        Friend ReadOnly Property msg873() As String
            Get
                Return ResourceManager.GetString("msg873")
            End Get
        End Property

        Friend ReadOnly Property msg874() As String
            Get
                Return ResourceManager.GetString("msg874")
            End Get
        End Property

        Friend ReadOnly Property msg875() As String
            Get
                Return ResourceManager.GetString("msg875")
            End Get
        End Property

        Friend ReadOnly Property msg876() As String
            Get
                Return ResourceManager.GetString("msg876")
            End Get
        End Property

        Friend ReadOnly Property msg877() As String
            Get
                Return ResourceManager.GetString("msg877")
            End Get
        End Property

        Friend ReadOnly Property msg878() As String
            Get
                Return ResourceManager.GetString("msg878")
            End Get
        End Property

        Friend ReadOnly Property msg879() As String
            Get
                Return ResourceManager.GetString("msg879")
            End Get
        End Property

        Friend ReadOnly Property msg880() As String
            Get
                Return ResourceManager.GetString("msg880")
            End Get
        End Property

        Friend ReadOnly Property msg881() As String
            Get
                Return ResourceManager.GetString("msg881")
            End Get
        End Property

        Friend ReadOnly Property msg882() As String
            Get
                Return ResourceManager.GetString("msg882")
            End Get
        End Property

        Friend ReadOnly Property msg883() As String
            Get
                Return ResourceManager.GetString("msg883")
            End Get
        End Property

        Friend ReadOnly Property msg884() As String
            Get
                Return ResourceManager.GetString("msg884")
            End Get
        End Property

        Friend ReadOnly Property msg885() As String
            Get
                Return ResourceManager.GetString("msg885")
            End Get
        End Property

        Friend ReadOnly Property msg886() As String
            Get
                Return ResourceManager.GetString("msg886")
            End Get
        End Property

        Friend ReadOnly Property msg887() As String
            Get
                Return ResourceManager.GetString("msg887")
            End Get
        End Property

        Friend ReadOnly Property msg888() As String
            Get
                Return ResourceManager.GetString("msg888")
            End Get
        End Property

        Friend ReadOnly Property msg889() As String
            Get
                Return ResourceManager.GetString("msg889")
            End Get
        End Property

        Friend ReadOnly Property msg890() As String
            Get
                Return ResourceManager.GetString("msg890")
            End Get
        End Property

        Friend ReadOnly Property msg891() As String
            Get
                Return ResourceManager.GetString("msg891")
            End Get
        End Property

    End Module

End Namespace
