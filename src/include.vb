' Holds the program's shared state as module-level globals: condition structures for several input
' categories, most paired as a working instance and a second C_ instance, a result structure
' (Rst), slot-index constants, and two Win32 declarations. Most structures offer Init, which
' ReDims their arrays to fixed upper bounds taken from the constants, and Copy, which copies
' scalars and replaces arrays with Clone results so the target owns its own buffers. Init has to
' run before Copy, because Clone on a Nothing array throws. Init on a container only sizes its
' arrays, so each element structure inside still needs its own Init.
Option Strict Off
Option Explicit On

Imports MRP_GATE.include
Imports System.Runtime.InteropServices
''' <summary>
''' Option Strict Off lets every Copy assign the Object returned by Clone straight to a typed array,
''' with the conversion checked at run time. Structures are value types, so assigning one to another
''' copies scalars but leaves both holding the same arrays. That is why the Copy methods clone
''' instead.
''' </summary>
Module include

    '======================================
    ' for call window component

    '======================================
    Public Structure Picture_Disp

        ''' <summary>
        ''' pd is the only shown instance, and all five fields start at zero because the module
        ''' never assigns them.
        ''' </summary>
        Dim scl As Double
        Dim kx As Double
        Dim ky As Double
        Dim Gx As Integer
        Dim Gy As Integer

    End Structure

    ''' <summary>
    ''' Returns the desktop window handle, held here as a 32-bit Integer.
    ''' </summary>
    Declare Function GetDesktopWindow Lib "user32" () As Integer

    ''' <summary>
    ''' The alias binds the ANSI entry point ShellExecuteA, so strings are marshalled as ANSI. Under
    ''' Win32, a return value above 32 means success and lower values are error codes.
    ''' </summary>
    Declare Function ShellExecute Lib "shell32.dll" _
       Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As  _
           String, ByVal lpFile As String, ByVal lpParameters As String, _
       ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    '======================================
    Public pd As Picture_Disp

    ''' <summary>
    ''' Khn and C_Khn are separate instances. Plain assignment between them would share Hari_H,
    ''' Hari_L, Choi and ChkDirectFlg, so transfers should go through Copy.
    ''' </summary>
    Public Khn As Khn_Joken
    Public C_Khn As Khn_Joken

    ''' <summary>
    ''' DRTCS is an upper bound, not a count: ReDim x(2) gives indices 0 to 2, three slots. That is
    ''' why Copy reads exactly ChkDirectFlg(0) through ChkDirectFlg(2).
    ''' </summary>
    Public Const DRTCS As Integer = 2
    Public Structure Khn_Joken

        Dim Title As String
        Dim SkjFlg As Integer
        Dim BbnFlg As Integer
        Dim ChkDirectFlg() As Integer
        Dim Hari_H() As Double
        Dim Hari_L() As Double
        Dim Sl As Double
        Dim Sb As Double
        Dim Sk As Double
        Dim Kisui As Double     '  （喫水）
        Dim KuiFlg As Integer
        Dim HariFlg As Integer
        Dim Choi() As Double
        Dim NiniName As String

        ''' <summary>
        ''' Allocates fresh arrays and discards any earlier contents. NiniName is the only field
        ''' given a non-empty default, and Choi gets CHOINUM + 1 = 4 slots.
        ''' </summary>
        Public Sub init()
            Title = ""
            SkjFlg = 0
            BbnFlg = 0
            Sl = 0.0#
            Sb = 0.0#
            Sk = 0.0#
            Kisui = 0.0#    '  （喫水）
            KuiFlg = 0
            HariFlg = 0
            NiniName = "L.L.W.L"

            ReDim ChkDirectFlg(DRTCS)
            ReDim Hari_H(DRTCS)
            ReDim Hari_L(DRTCS)
            ReDim Choi(CHOINUM)

        End Sub

        ''' <summary>
        ''' The source must have been initialized, because Hari_H, Hari_L and Choi are cloned and
        ''' Clone on a Nothing array throws NullReferenceException.
        ''' </summary>
        Sub Copy(ByVal c_khn As Khn_Joken)

            Title = c_khn.Title
            SkjFlg = c_khn.SkjFlg
            BbnFlg = c_khn.BbnFlg

            ' These three writes go into this instance's existing ChkDirectFlg array instead of
            ' replacing it. init must therefore have run on the target first, or the array is
            ' Nothing and the assignment throws.
            ChkDirectFlg(0) = c_khn.ChkDirectFlg(0)
            ChkDirectFlg(1) = c_khn.ChkDirectFlg(1)
            ChkDirectFlg(2) = c_khn.ChkDirectFlg(2)

            ' Cloning a Double array duplicates the values, so later edits on either side do not
            ' reach the other.
            Hari_H = c_khn.Hari_H.Clone
            Hari_L = c_khn.Hari_L.Clone

            Sl = c_khn.Sl
            Sb = c_khn.Sb
            Sk = c_khn.Sk
            Kisui = c_khn.Kisui
            KuiFlg = c_khn.KuiFlg
            HariFlg = c_khn.HariFlg

            Choi = c_khn.Choi.Clone

            NiniName = c_khn.NiniName

        End Sub

    End Structure


    ''' <summary>
    ''' Index constants 0 to 12 name columns in per-case tables. They are the second index into
    ''' KjFlag, and through SETUGANPT - 1 = 10 they set the upper bound of Out_CalRst.Name and
    ''' OrykShji, which therefore cover KNTPT through KENINPT.
    ''' </summary>
    Public Const KNTPT As Integer = 0
    Public Const NAMEPT As Integer = 1
    Public Const JYOJIPT As Integer = 2             ' 常時
    Public Const IJYOUPT As Integer = 3             ' 異常
    Public Const HWLPT As Integer = 4               ' HWL
    Public Const LWLPT As Integer = 5               ' LWL
    Public Const NNIPT As Integer = 6               ' 任意
    Public Const NAMIPT As Integer = 7              ' 波浪
    Public Const KAZEPT As Integer = 8              ' 風荷重１
    Public Const RYUTAIPT As Integer = 9               ' 流体
    Public Const KENINPT As Integer = 10
    Public Const SETUGANPT As Integer = 11          ' 接岸荷重
    Public Const HOKAGAIPT As Integer = 12          ' 補外力項目

    ' --- Ver 1.80 ---
    Public MRP_GATE_PATH As String
    Public MRP_GATE_FNAME As String
    Public MRP_GATE_FPATH As String
    ' ----------------

    Public Const MAXKNTNUM As Integer = 10

    Public g_VerCheckFlag As Boolean = False
    Public SelPtnB As Integer
    Public Cmb_wv As Integer

    ' --- V2.00 ---
    Public MD_TXT_SEL_FLG As Boolean
    ' -------------

    Public MSKPICFLG As Integer = 0

    Public Structure Calc_Joken    ' 計算条件
        ''' <summary>
        ''' Gives BuntanL and BuntanS five slots each (0 to 4) and zeroes the flags and values. BK30
        ''' and Sj are not touched here and need their own Init calls.
        ''' </summary>
        Public Sub Init()
            ReDim BuntanL(4)
            ReDim BuntanS(4)
            HFlg = 0
            NiniH = 0.0#
            SntnFlg = 0
            Dmn1Flg = 0
            OrykFlg = 0
            Dmn2Flg = 0
            ZktFlg = 0
            NeireFlg = 0

            Xval = 0.0#
            Hhwl = 0.0#
            Hko = 0.0#
            Yyh = 0.0#
            ρg = 0.0#
            Kyoheni = 0.0#
            KuiJijuFlg = 0

            ' KjFlag is an Object table of MAXKNTNUM rows by 15 columns, here indices 0 to 9 by 0
            ' to 14. Being Object lets one column hold text while the others hold numbers.
            ReDim KjFlag(MAXKNTNUM - 1, 14)
            For i As Integer = 0 To MAXKNTNUM - 1
                For j As Integer = 0 To 14
                    ' Column NAMEPT (1) gets an empty string and every other column gets 0. After
                    ' Init, code can expect a String in column 1 and a number elsewhere.
                    If j = NAMEPT Then
                        KjFlag(i, j) = ""
                    Else
                        KjFlag(i, j) = 0
                    End If
                Next
            Next

        End Sub

        ''' <summary>
        ''' BK30 and Sj keep whatever the target already held, so copying them needs their own Copy
        ''' calls on the nested members.
        ''' </summary>
        Public Sub Copy(ByVal c_cal As Calc_Joken)

            HFlg = c_cal.HFlg
            NiniH = c_cal.NiniH
            SntnFlg = c_cal.SntnFlg
            Dmn1Flg = c_cal.Dmn1Flg
            OrykFlg = c_cal.OrykFlg
            Dmn2Flg = c_cal.Dmn2Flg
            ZktFlg = c_cal.ZktFlg
            NeireFlg = c_cal.NeireFlg

            Xval = c_cal.Xval
            Hhwl = c_cal.Hhwl
            Hko = c_cal.Hko
            Yyh = c_cal.Yyh
            ρg = c_cal.ρg
            Kyoheni = c_cal.Kyoheni
            KuiJijuFlg = c_cal.KuiJijuFlg

            ' Cloning an Object table copies element references. Assigning a cell later replaces
            ' that reference instead of changing the shared string or boxed number, so the two
            ' tables stay independent.
            KjFlag = c_cal.KjFlag.Clone

            BuntanL = c_cal.BuntanL.Clone
            BuntanS = c_cal.BuntanS.Clone

        End Sub

        Public HFlg As Integer
        Public NiniH As Double
        Public SntnFlg As Integer
        Public Dmn1Flg As Integer
        Public OrykFlg As Integer
        Public Dmn2Flg As Integer
        Public ZktFlg As Integer
        Public NeireFlg As Integer

        Public Xval As Double
        Public Hhwl As Double
        Public Hko As Double
        Public Yyh As Double
        Public ρg As Double
        Public Kyoheni As Double
        Public KuiJijuFlg As Integer

        Public KjFlag(,) As Object

        Public BuntanL() As Double
        Public BuntanS() As Double


        ''' <summary>
        ''' Three parallel arrays of three slots each (0 to 2). Copy clones all three, so the source
        ''' must have had Init called.
        ''' </summary>
        Public Structure BK30_LST_Data
            Public GR() As Double
            Public GS() As Double
            Public mG() As Double

            Public Sub Init()
                ReDim GR(2)
                ReDim GS(2)
                ReDim mG(2)
            End Sub

            Sub Copy(ByVal c_K_Ks As BK30_LST_Data)

                GR = c_K_Ks.GR.Clone
                GS = c_K_Ks.GS.Clone
                mG = c_K_Ks.mG.Clone

            End Sub
        End Structure

        Public Structure kui_sekou
            Public kuijsw() As Integer
            Public dsw As Integer
            Public nk_sw As Integer
            Public nk_tp24 As Integer
            Public nk_tp29 As Integer
            Public sntn_sw As Integer

            Public Structure kui_Sji_Sntn
                Public u_n1 As Double
                Public u_n2 As Double
                Public u_a1 As Double
                Public nk_kr As Double
                Public nk_kn As Double
                Public nk_n1 As Double
                Public nk_n2 As Double
                Public nk_qu As Double
                Public ng_it As Double
                Public ng_nn As Double
                Public nk_kn_29 As Double

                Public Sub Init()
                    u_n1 = 0.0#
                    u_n2 = 0.0#
                    u_a1 = 0.0#
                    nk_kr = 0.0#
                    nk_kn = 0.0#
                    nk_n1 = 0.0#
                    nk_n2 = 0.0#
                    nk_qu = 0.0#
                    ng_it = 0.0#
                    ng_nn = 0.0#
                    nk_kn_29 = 0.0#
                End Sub

                Sub Copy(ByVal c_kuk As kui_Sji_Sntn)

                    u_n1 = c_kuk.u_n1
                    u_n2 = c_kuk.u_n2
                    u_a1 = c_kuk.u_a1
                    nk_kr = c_kuk.nk_kr
                    nk_kn = c_kuk.nk_kn
                    nk_n1 = c_kuk.nk_n1
                    nk_n2 = c_kuk.nk_n2
                    nk_qu = c_kuk.nk_qu
                    ng_it = c_kuk.ng_it
                    ng_nn = c_kuk.ng_nn
                    nk_kn_29 = c_kuk.nk_kn_29

                End Sub
            End Structure

            Public Sntn() As kui_Sji_Sntn
            Public Ksntn() As kui_Sji_Sntn

            ''' <summary>
            ''' Sizes Sntn at three entries and Ksntn at five. ReDim leaves each element's Doubles
            ''' at 0, which matches what kui_Sji_Sntn.Init would set.
            ''' </summary>
            Public Sub Init()
                ReDim Sntn(2)
                ReDim Ksntn(4)
                ReDim kuijsw(2)
                dsw = 0
                nk_sw = 0
                nk_tp24 = 0
                nk_tp29 = 0
                sntn_sw = 0
            End Sub

            ''' <summary>
            ''' Clones kuijsw and copies the five switches. Sntn and Ksntn are left as they were on
            ''' the target.
            ''' </summary>
            Sub Copy(ByVal c_kuk As kui_sekou)

                kuijsw = c_kuk.kuijsw.Clone
                dsw = c_kuk.dsw
                nk_sw = c_kuk.nk_sw
                nk_tp24 = c_kuk.nk_tp24
                nk_tp29 = c_kuk.nk_tp29
                sntn_sw = c_kuk.sntn_sw

            End Sub

        End Structure

        ''' <summary>
        ''' Has no Init or Copy, so each of the three members needs its own Init before its arrays
        ''' exist.
        ''' </summary>
        Public Structure BK30_Data
            Public KOK As BK30_LST_Data
            Public KSO As BK30_LST_Data
            Public KSH As BK30_LST_Data
        End Structure

        Public BK30 As BK30_Data
        Public Sj As kui_sekou

    End Structure
    ''' <summary>
    ''' CJ and C_CJ follow the same working/second-instance pairing as Khn and C_Khn.
    ''' </summary>
    Public CJ As Calc_Joken
    Public C_CJ As Calc_Joken

    Public Structure Gairyoku_Joken
        Public Nami As Nami_Joken
        Public Kaze As Kaze_Joken
        Public Cyoryu As Cyoryu_Joken
        Public Ship As Ship_Joken
        Public Hgai() As HokaGai_Joken
        ''' <summary>
        ''' Only sizes Hgai at MAXKNTNUM entries (indices 0 to 9). Each element's H and V stay
        ''' Nothing until HokaGai_Joken.Init runs on it. Nami, Kaze, Cyoryu and Ship are not
        ''' initialized here, and the structure has no Copy.
        ''' </summary>
        Public Sub Init()
            ReDim Hgai(MAXKNTNUM - 1)

        End Sub
    End Structure
    Public GAI As Gairyoku_Joken
    Public C_GAI As Gairyoku_Joken

    Public Structure Nami_Joken
        Public Ns As Double
        Public H() As Double            '     波浪高さ
        Public λFlg() As Integer        '     λの有無
        Public T() As Double            '     波浪周期
        Public λ() As Double            '     λの値
        Public NamiSkiFlg As Integer
        Public Fmnu_Add() As Double
        Public Pmnu_Kissui As Double
        Public Pmnu_ShipL As Double

        ''' <summary>
        ''' Gives H, λFlg, T and λ four slots each (indices 0 to 3) and Fmnu_Add three.
        ''' </summary>
        Public Sub Init()
            ReDim H(3)
            ReDim λFlg(3)
            ReDim T(3)
            ReDim λ(3)
            ReDim Fmnu_Add(2)
            Ns = 0.0#
            NamiSkiFlg = 0
            Pmnu_Kissui = 0.0#
            Pmnu_ShipL = 0.0#

        End Sub

        ''' <summary>
        ''' Every array is cloned, so the target gets separate buffers. The source's arrays must
        ''' already be allocated.
        ''' </summary>
        Public Sub Copy(ByVal c_NJ As Nami_Joken)

            Ns = c_NJ.Ns
            NamiSkiFlg = c_NJ.NamiSkiFlg
            H = c_NJ.H.Clone
            λFlg = c_NJ.λFlg.Clone
            T = c_NJ.T.Clone
            λ = c_NJ.λ.Clone
            Fmnu_Add = c_NJ.Fmnu_Add.Clone
            Pmnu_Kissui = c_NJ.Pmnu_Kissui
            Pmnu_ShipL = c_NJ.Pmnu_ShipL

        End Sub
    End Structure


    Public Structure Kaze_Joken


        Public Kv As Double
        Public Airρ As Double
        Public UkiKaze_Keisu As Double
        Public UkiKaze_Add() As Double

        Public RrkKaze_A As Double

        Public RrkKaze_Gasuto As Double
        Public RrkKaze_Keisu As Double

        Public RrkKazeKntFlg As Integer

        ''' <summary>
        ''' Allocates UkiKaze_Add with three slots and zeroes all scalars. Copy clones that array
        ''' and copies the rest.
        ''' </summary>
        Public Sub Init()
            ReDim UkiKaze_Add(2)

            Kv = 0.0#
            Airρ = 0.0#
            UkiKaze_Keisu = 0.0#
            RrkKaze_A = 0.0#
            RrkKaze_Gasuto = 0.0#
            RrkKaze_Keisu = 0.0#
            RrkKazeKntFlg = 0
        End Sub

        Public Sub Copy(ByVal c_Kaze As Kaze_Joken)

            UkiKaze_Add = c_Kaze.UkiKaze_Add.Clone

            Kv = c_Kaze.Kv
            Airρ = c_Kaze.Airρ
            UkiKaze_Keisu = c_Kaze.UkiKaze_Keisu
            RrkKaze_A = c_Kaze.RrkKaze_A
            RrkKaze_Gasuto = c_Kaze.RrkKaze_Gasuto
            RrkKaze_Keisu = c_Kaze.RrkKaze_Keisu
            RrkKazeKntFlg = c_Kaze.RrkKazeKntFlg

        End Sub
    End Structure

    ''' <summary>
    ''' Holds only scalars, so Copy has the same effect as plain structure assignment. The same
    ''' holds for Ship_Joken below.
    ''' </summary>
    Public Structure Cyoryu_Joken


        Public Speed As Double
        Public Keisu As Double
        Public KntFlg As Integer

        Public Sub Init()
            Speed = 0.0#
            Keisu = 0.0#
            KntFlg = 0
        End Sub

        Public Sub Copy(ByVal c_Cyoryu As Cyoryu_Joken)

            Speed = c_Cyoryu.Speed
            Keisu = c_Cyoryu.Keisu
            KntFlg = c_Cyoryu.KntFlg

        End Sub
    End Structure

    Public Structure Ship_Joken


        Public SetuganPow As Double
        Public Kenin_Pow As Double

        Public Sub Init()

            SetuganPow = 0.0#
            Kenin_Pow = 0.0#
        End Sub

        Public Sub Copy(ByVal c_SENPAKU As Ship_Joken)

            SetuganPow = c_SENPAKU.SetuganPow
            Kenin_Pow = c_SENPAKU.Kenin_Pow

        End Sub

    End Structure

    Public Structure HokaGai_Joken
        Public H() As HokaGaiH
        Public V() As HokaGaiV
        Public Sub Init()
            ' Gives H and V HWLPT + 1 = 5 entries each, but does not initialize the elements.
            ' Their KUIFlg arrays stay Nothing, and BziFlg and KntFlg read 0 rather than -1, until
            ' HokaGaiH.Init or HokaGaiV.Init is called on each.
            ReDim H(HWLPT)
            ReDim V(HWLPT)


        End Sub
    End Structure

    Public Structure HokaGaiH
        Public Check As Integer
        Public BziFlg As Integer
        Public KntFlg As Integer
        Public Name As String
        Public Y As Double
        Public Pow As Double
        Public KUIFlg() As Integer
        ''' <summary>
        ''' Sets BziFlg and KntFlg to -1, unlike the 0 a freshly ReDimmed element holds, and sizes
        ''' KUIFlg at MAXHHOKANUM + 1 = 5 slots. The constant is declared further down, which a
        ''' module constant allows.
        ''' </summary>
        Public Sub Init()
            Check = 0
            BziFlg = -1
            KntFlg = -1

            Name = ""
            Pow = 0.0#
            Y = 0.0#
            ReDim KUIFlg(MAXHHOKANUM)


        End Sub
        ''' <summary>
        ''' Clones KUIFlg, so the source must have been initialized.
        ''' </summary>
        Sub Copy(ByVal c_Hgai As HokaGaiH)
            Check = c_Hgai.Check
            BziFlg = c_Hgai.BziFlg
            KntFlg = c_Hgai.KntFlg
            Name = c_Hgai.Name
            Pow = c_Hgai.Pow
            Y = c_Hgai.Y

            KUIFlg = c_Hgai.KUIFlg.Clone

        End Sub
    End Structure

    Public Structure HokaGaiV
        Public Check As Integer
        Public BziFlg As Integer
        Public KntFlg As Integer
        Public Name As String
        Public X As Double
        Public Pow As Double
        Public KUIFlg() As Integer
        ''' <summary>
        ''' Mirrors HokaGaiH.Init, with X in place of Y and KUIFlg sized at MAXVHOKANUM + 1 = 5.
        ''' </summary>
        Public Sub Init()
            Check = 0
            BziFlg = -1
            KntFlg = -1

            Name = ""
            Pow = 0.0#
            X = 0.0#
            ReDim KUIFlg(MAXVHOKANUM)


        End Sub
        Sub Copy(ByVal c_Hgai As HokaGaiV)
            Check = c_Hgai.Check
            BziFlg = c_Hgai.BziFlg
            KntFlg = c_Hgai.KntFlg
            Name = c_Hgai.Name
            X = c_Hgai.X
            Pow = c_Hgai.Pow

            KUIFlg = c_Hgai.KUIFlg.Clone

        End Sub
    End Structure

    Public Const MAXHHOKANUM As Integer = 4
    Public Const MAXVHOKANUM As Integer = 4

    Public Structure Kui_joken
        Public Kokn() As KoknKui
        Public Kokn4() As Kokn4Kui
        Public Hgata() As HgataKui
        Public Hgata4() As Hgata4Kui

        ''' <summary>
        ''' Sizes Kokn and Hgata at GATENUM + 1 = 3 entries and Kokn4 and Hgata4 at KUINUM + 1 = 5.
        ''' The elements are not initialized, and the structure has no Copy.
        ''' </summary>
        Public Sub Init()
            ReDim Kokn(GATENUM)
            ReDim Hgata(GATENUM)
            ReDim Kokn4(KUINUM)
            ReDim Hgata4(KUINUM)
        End Sub

    End Structure

    Public KJ As Kui_joken
    Public C_KJ As Kui_joken

    Public Structure Hari_joken
        Public Kado() As KadoKui
        Public Hgata() As HgataKui
        ''' <summary>
        ''' Sizes Kado and Hgata at HARINUM + 1 = 3 entries each. There is no Copy.
        ''' </summary>
        Public Sub Init()

            ReDim Kado(HARINUM)
            ReDim Hgata(HARINUM)
        End Sub

    End Structure
    Public HJ As Hari_joken
    Public C_HJ As Hari_joken

    Public Structure KoknKui

        Public TypeFlg As Integer
        Public Sg As Double
        Public Ta As Double
        Public KtlgFlg As Integer
        Public Ktlg_Num As Integer
        Public Ktlg_Kui() As KtlogKuiSunData
        ''' <summary>
        ''' Init and Copy cover only TypeFlg, Sg, Ta and KtlgFlg. Ktlg_Num and Ktlg_Kui are neither
        ''' reset nor copied.
        ''' </summary>
        Public Sub Init()
            TypeFlg = 0
            Sg = 0.0#
            Ta = 0.0#
            KtlgFlg = 0
        End Sub
        Public Sub Copy(ByVal c_kui As KoknKui)

            TypeFlg = c_kui.TypeFlg
            Sg = c_kui.Sg
            Ta = c_kui.Ta
            KtlgFlg = c_kui.KtlgFlg
        End Sub


    End Structure


    Public Structure Kokn4Kui

        Public Sb As Double


        Public Sub Init()

            Sb = 0.0#

        End Sub
        Public Sub Copy(ByVal c_kui As Kokn4Kui)


            Sb = c_kui.Sb

        End Sub


    End Structure

    Public Structure HgataKui
        Public TypeFlg As Integer       '型鋼の型
        Public H As Double
        Public B As Double
        Public t1 As Double
        Public t2 As Double
        Public DirectFlg As Integer
        Public Kr As Integer
        Public KtlgFlg As Integer
        Public Ktlg_Num As Integer
        Public Ktlg_Kui() As KtlogHgataSunData
        Public Sub Init()
            TypeFlg = 0
            H = 0.0#
            B = 0.0#
            t1 = 0.0#
            t2 = 0.0#
            Kr = 0
            DirectFlg = 0
            KtlgFlg = 0

        End Sub

        ''' <summary>
        ''' Ktlg_Num and Ktlg_Kui are likewise left on the target as they were.
        ''' </summary>
        Public Sub Copy(ByVal c_kui As HgataKui)
            TypeFlg = c_kui.TypeFlg       '型鋼の型
            H = c_kui.H
            B = c_kui.B
            t1 = c_kui.t1
            t2 = c_kui.t2
            Kr = c_kui.Kr
            DirectFlg = c_kui.DirectFlg
            KtlgFlg = c_kui.KtlgFlg
        End Sub
    End Structure

    Public Structure Hgata4Kui

        Public L As Double

        Public Sub Init()

            L = 0.0#

        End Sub

        Public Sub Copy(ByVal c_kui As Hgata4Kui)

            L = c_kui.L

        End Sub

    End Structure

    Public Structure KadoKui
        Public TypeFlg As Integer
        Public H As Double
        Public B As Double
        Public t As Double
        Public R As Double
        Public KtlgFlg As Integer
        Public Ktlg_Num As Integer
        ''' <summary>
        ''' A single KtlogKadoSunData rather than an array as in KoknKui and HgataKui. Init and Copy
        ''' do not touch it or Ktlg_Num.
        ''' </summary>
        Public Ktlg_Kui As KtlogKadoSunData
        Public Sub Init()
            TypeFlg = 0
            H = 0.0#
            B = 0.0#
            t = 0.0#
            R = 0.0#
            KtlgFlg = 0
        End Sub
        Public Sub Copy(ByVal c_kui As KadoKui)
            TypeFlg = c_kui.TypeFlg
            H = c_kui.H
            B = c_kui.B
            t = c_kui.t
            R = c_kui.R
            KtlgFlg = c_kui.KtlgFlg
        End Sub
    End Structure

    Public Structure Fsk_joken

        Public FskFlg As Integer
        Public Gate() As FskKui_Joken
        Public Kui() As FskKui_Joken
        Public Hari() As FskHari_Joken

        Public Tai() As Integer
        Public TaiDb() As Double
        Public TaiDbNen() As Integer

        ''' <summary>
        ''' Gives Gate and the three Tai arrays GATENUM + 1 = 3 slots, Kui five and Hari three. Gate
        ''' and Kui elements keep Nothing arrays until FskKui_Joken.Init runs on each.
        ''' </summary>
        Public Sub Init()
            FskFlg = 0
            ReDim Gate(GATENUM)
            ReDim Kui(KUINUM)
            ReDim Hari(HARINUM)

            ReDim Tai(GATENUM)
            ReDim TaiDb(GATENUM)
            ReDim TaiDbNen(GATENUM)
        End Sub

        Public Sub Copy(ByVal c_Fsk As Fsk_joken)

            FskFlg = c_Fsk.FskFlg
            ' Array.Clone is shallow. The cloned Gate and Kui hold copies of each FskKui_Joken,
            ' but those copies point at the same GenH, GenFsk, TaiH, TaiV and TaiBou arrays as the
            ' source. Hari elements hold only Doubles and separate fully.
            Gate = c_Fsk.Gate.Clone
            Kui = c_Fsk.Kui.Clone
            Hari = c_Fsk.Hari.Clone

            Tai = c_Fsk.Tai.Clone
            TaiDb = c_Fsk.TaiDb.Clone
            TaiDbNen = c_Fsk.TaiDbNen.Clone

        End Sub
    End Structure
    Public FSK As Fsk_joken
    Public C_FSK As Fsk_joken

    Public Const MSKPICDOSNUM As Integer = 2
    Public Structure FskKui_Joken
        Public GenNum As Integer
        Public GenH() As Double
        Public GenFsk() As Double

        Public TaiNum As Integer
        Public TaiH() As Double
        Public TaiV() As Double
        Public TaiBou() As Integer

        ''' <summary>
        ''' Gives all five arrays six slots (0 to 5) and sets GenNum and TaiNum to 0. The counts are
        ''' separate fields and Init does not derive them from the array lengths.
        ''' </summary>
        Public Sub Init()
            ReDim GenH(5)
            ReDim GenFsk(5)

            ReDim TaiH(5)
            ReDim TaiV(5)
            ReDim TaiBou(5)

            GenNum = 0
            TaiNum = 0

        End Sub
        Public Sub Copy(ByVal c_Fsk As FskKui_Joken)
            GenH = c_Fsk.GenH.Clone
            GenFsk = c_Fsk.GenFsk.Clone

            TaiH = c_Fsk.TaiH.Clone
            TaiV = c_Fsk.TaiV.Clone
            TaiBou = c_Fsk.TaiBou.Clone

            GenNum = c_Fsk.GenNum
            TaiNum = c_Fsk.TaiNum

        End Sub
    End Structure

    Public Structure FskHari_Joken


        Public GenFsk As Double
        Public TaiV As Double

        Public Sub Init()
            TaiV = 0.0#
            GenFsk = 0.0#
        End Sub

        Public Sub Copy(ByVal c_Fsk As FskHari_Joken)

            TaiV = c_Fsk.TaiV
            GenFsk = c_Fsk.GenFsk
        End Sub
    End Structure

    Public Structure Doso_Joken

        Public JibFlg As Integer
        Public Jib() As Jiban_Joken
        Public Kjib() As Jiban_Joken

        Public Dalph() As Double
        Public Qu_Bunbo As Double

        ''' <summary>
        ''' Gives Jib three entries, Kjib five and Dalph two. The Jiban_Joken elements are not
        ''' initialized, so their arrays are Nothing until Jiban_Joken.Init.
        ''' </summary>
        Public Sub Init()
            JibFlg = 0
            ReDim Jib(2)
            ReDim Kjib(4)
            ReDim Dalph(1)
            Qu_Bunbo = 0.0#
        End Sub

        Sub Copy(ByVal c_Dos As Doso_Joken)
            JibFlg = c_Dos.JibFlg
            ' Cloning Jib and Kjib copies each Jiban_Joken by value but shares its inner arrays
            ' with the source, as in Fsk_joken.
            Jib = c_Dos.Jib.Clone
            Kjib = c_Dos.Kjib.Clone
            Dalph = c_Dos.Dalph.Clone
            Qu_Bunbo = c_Dos.Qu_Bunbo

        End Sub

    End Structure
    Public DOS As Doso_Joken
    Public C_DOS As Doso_Joken

    Public Structure Jiban_Joken
        Public cokjn As Double
        Public ns As Integer
        Public hh() As Double
        Public c0() As Double
        Public kk() As Double
        Public fsw() As Integer
        Public Ksw() As Integer
        Public nn() As Double
        Public kh() As Double
        Public ee() As Double

        Public BrushNum() As Double

        ''' <summary>
        ''' Gives each of the nine arrays 16 slots (indices 0 to 15) and sets ns to 0.
        ''' </summary>
        Public Sub Init()
            ReDim hh(15)
            ReDim c0(15)
            ReDim kk(15)
            ReDim fsw(15)
            ReDim Ksw(15)
            ReDim nn(15)
            ReDim kh(15)
            ReDim ee(15)

            ReDim BrushNum(15)

            ns = 0
            cokjn = 0.0#

        End Sub
        Sub Copy(ByVal c_Jib As Jiban_Joken)
            cokjn = c_Jib.cokjn
            ns = c_Jib.ns

            hh = c_Jib.hh.Clone
            c0 = c_Jib.c0.Clone
            kk = c_Jib.kk.Clone
            fsw = c_Jib.fsw.Clone
            Ksw = c_Jib.Ksw.Clone
            nn = c_Jib.nn.Clone
            kh = c_Jib.kh.Clone
            ee = c_Jib.ee.Clone

            BrushNum = c_Jib.BrushNum.Clone

        End Sub
    End Structure



    Public Structure Out_CalRst
        Public Name() As String
        Public NirGate(,) As Neire
        Public NirKui(,) As Neire
        Public OrykShji(,) As OrykShji
        Public TenbFlg() As Integer
        Public Tenb() As Double
        Public Nes_Tenb() As Double
        Public SkiFlg As Integer
        Public BbnFlg As Integer
        Public NeireFlg As Integer

        Public Sub Init()
            ' Name gets SETUGANPT - 1 + 1 = 11 entries. NirGate is 3 by 3, NirKui 3 by 5 and
            ' OrykShji 3 by 11, and the three Tenb arrays get three slots each.
            ReDim Name(SETUGANPT - 1)

            ReDim NirGate(GATENUM, 2)
            ReDim NirKui(GATENUM, KUINUM)
            ReDim OrykShji(GATENUM, SETUGANPT - 1)
            ReDim TenbFlg(GATENUM)
            ReDim Tenb(GATENUM)
            ReDim Nes_Tenb(GATENUM)
        End Sub
        Public Sub Copy(ByVal c_Rst As Out_CalRst)

            Name = c_Rst.Name.Clone
            ' Neire holds no arrays, so the cloned NirGate and NirKui are fully independent.
            ' OrykShji elements hold Kui and Hari arrays, which the clone shares with the source.
            NirGate = c_Rst.NirGate.Clone
            NirKui = c_Rst.NirKui.Clone
            OrykShji = c_Rst.OrykShji.Clone
            TenbFlg = c_Rst.TenbFlg.Clone
            Tenb = c_Rst.Tenb.Clone
            Nes_Tenb = c_Rst.Nes_Tenb.Clone
            SkiFlg = c_Rst.SkiFlg
            BbnFlg = c_Rst.BbnFlg
            NeireFlg = c_Rst.NeireFlg

        End Sub
    End Structure
    Public Structure Neire
        Public NeiFlg As Integer
        Public CalFlg As Integer
        Public NesNeire As Double
        Public f As Double
        Public NesXval As Double
        Public XVal As Double
        Public SgBL As Double

        ''' <summary>
        ''' Flags start at -1 here, whereas elements created by ReDim in Out_CalRst.Init read 0
        ''' until this Init runs on them.
        ''' </summary>
        Public Sub Init()
            NeiFlg = -1
            CalFlg = -1
            NesNeire = 0.0#
            f = 0.0#
            NesXval = 0.0#
            XVal = 0.0#
            SgBL = 0.0#
        End Sub
        Public Sub Copy(ByVal c_Rst As Neire)
            NeiFlg = c_Rst.NeiFlg
            CalFlg = c_Rst.CalFlg
            NesNeire = c_Rst.NesNeire
            f = c_Rst.f
            NesXval = c_Rst.NesXval
            XVal = c_Rst.XVal
            SgBL = c_Rst.SgBL
        End Sub
    End Structure

    Public Structure OrykShji
        Public Kui() As RstKui


        Public Hari() As RstHari

        Public Sub Init()
            ReDim Kui(KUINUM)
            ReDim Hari(HARINUM)
        End Sub
        Public Sub Copy(ByVal c_Rst As OrykShji)
            Kui = c_Rst.Kui.Clone
            Hari = c_Rst.Hari.Clone
        End Sub
    End Structure
    Public Structure RstKui
        Public Oryk_Flg As Integer
        Public Oryk_Bunsi As Double
        Public Oryk_Bunbo As Double
        Public Sji_Flg As Integer
        Public Sji_Bunsi As Double
        Public Sji_Bunbo As Double
        Public Heni_Flg As Integer
        Public Heni As Double
        Public KyoHeni As Double


        ''' <summary>
        ''' The three flags use the same -1 start as Neire, while the numeric fields start at 0.
        ''' </summary>
        Public Sub Init()
            Oryk_Flg = -1
            Oryk_Bunsi = 0.0#
            Oryk_Bunbo = 0.0#
            Sji_Flg = -1
            Sji_Bunsi = 0.0#
            Sji_Bunbo = 0.0#
            Heni_Flg = -1
            Heni = 0.0#
            KyoHeni = 0.0#
        End Sub
        Public Sub Copy(ByVal c_RstKui As RstKui)
            Oryk_Flg = c_RstKui.Oryk_Flg
            Oryk_Bunsi = c_RstKui.Oryk_Bunsi
            Oryk_Bunbo = c_RstKui.Oryk_Bunbo
            Sji_Flg = c_RstKui.Sji_Flg
            Sji_Bunsi = c_RstKui.Sji_Bunsi
            Sji_Bunbo = c_RstKui.Sji_Bunbo
            Heni_Flg = c_RstKui.Heni_Flg
            Heni = c_RstKui.Heni
            KyoHeni = c_RstKui.KyoHeni

        End Sub
    End Structure
    Public Structure RstHari
        Public Oryk_Flg As Integer
        Public Oryk_Bunsi As Double
        Public Oryk_Bunbo As Double
        Public Sub Init()
            Oryk_Flg = -1
            Oryk_Bunsi = 0.0#
            Oryk_Bunbo = 0.0#
        End Sub
        ''' <summary>
        ''' Takes an RstKui rather than an RstHari and copies only the three Oryk fields the two
        ''' types share.
        ''' </summary>
        Public Sub Copy(ByVal c_RstKui As RstKui)
            Oryk_Flg = c_RstKui.Oryk_Flg
            Oryk_Bunsi = c_RstKui.Oryk_Bunsi
            Oryk_Bunbo = c_RstKui.Oryk_Bunbo
        End Sub
    End Structure

    Public Rst As Out_CalRst

    ''' <summary>
    ''' None of the three catalog structures has an Init or a Copy. Their arrays are Nothing until
    ''' assigned, and the Copy methods of KoknKui, HgataKui and KadoKui do not carry them across.
    ''' </summary>
    Public Structure KtlogHgataSunData
        Public ns As Integer
        Public Sers As String
        Public H() As Double
        Public B() As Double
        Public t1() As Double
        Public t2() As Double
        Public A() As Double
        Public Ix() As Double
        Public Iy() As Double
        Public zx() As Double
        Public zy() As Double
    End Structure

    Public Structure KtlogKadoSunData
        Public ns As Integer
        Public Sers As String
        Public H() As Double
        Public B() As Double
        Public t() As Double
        Public R() As Double
        Public A() As Double
        Public Ix() As Double
        Public Iy() As Double
        Public zx() As Double
        Public zy() As Double
    End Structure

    Public Structure KtlogKuiSunData
        Public ns As Integer
        Public Kuikei As Double
        Public Atsu() As Double
        Public A() As Double
        Public Im() As Double
        Public Z() As Double
        Public r() As Double
    End Structure


    '============================================================================
    '   ･ﾏｸﾛ定数
    '============================================================================
    Public frmMainName As String

    ''' <summary>
    ''' These are ReDim upper bounds, so each gives one more slot than its value: GATENUM 3, KUINUM
    ''' 5, HARINUM 3 and CHOINUM 4.
    ''' </summary>
    Public Const GATENUM As Integer = 2
    Public Const KUINUM As Integer = 4
    Public Const HARINUM As Integer = 2

    Public Const CHOINUM As Integer = 3
    Public MSKDOSNO() As Integer

    Public mrp_newName As String    ' Create New MRP File

    Public DATA_VER As Integer

    '************************************************************************
    '   モジュールレベル変数
    '************************************************************************
    Public Tab_Sel_Index(7) As Integer
    Public ErrIndex As Integer
    Public ErNumber As Integer
    Public ErCode As String
    Public ErMsgMoji As String
    Public ErMsgTitl As String
    Public SaveChkIndex As Integer

    '強制動作モード（デバッグ用）
    Public AUTO_SW As Boolean = False

    Public ActiveFskIndex As Integer = 0
    Public ActiveKfskIndex As Integer = 0

    Public ActiveJibIndex As Integer = 0
    Public ActiveKjibIndex As Integer = 0
    Public ActiveHgaiIndex As Integer = 0

    ''' <summary>
    ''' Declared with bound 2, so it has three elements (0 to 2). Tab_Sel_Index above has eight for
    ''' the same reason.
    ''' </summary>
    Public Cmb_wv_chk_Flg(2) As Integer
End Module
