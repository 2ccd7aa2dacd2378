' Holds the fixed values the application reads: version and title text, the local machine name,
' folders and file-name pieces for the database, templates and output files, cell addresses of the
' output sheets, and message codes and texts. Folder properties return a path with no trailing
' separator, and file-name properties start with a backslash, so a full path is built by plain
' concatenation, for example DbPath + DbName. Nested structures group the sheet layout, general
' messages, menu notices and login texts. The Public Shared fields at the end hold values that
' forms set and read, and every caller in the process sees the same copy.
Imports System.Environment

''' <summary>
''' Every member is Shared, so nothing here needs an instance. Callers read values through the class
''' name, or through the class name and a nested structure name, such as
''' SagMeiboConst.ExcelSheet.L_SHEET01.
''' </summary>
Public Class SagMeiboConst
    '@****************************************************************************************************
    '@
    '@
    '@                               sagmeibo_constから、変換したファイル
    '@
    '@
    '@****************************************************************************************************

    ''' <summary>
    ''' バージョン
    ''' </summary>
    Public Shared ReadOnly Property Version() As String
        Get
            Return "Ver1.4"
        End Get
    End Property

    ''' <summary>
    ''' タイトル
    ''' </summary>
    Public Shared ReadOnly Property P_Title() As String
        Get
            Return "みどりちゃん（ミニ）"
        End Get
    End Property

    ''' <summary>
    ''' PC名（マシン名）
    ''' </summary>
    Public Shared ReadOnly Property P_MachineName() As String
        Get
            ' MachineName resolves to Environment.MachineName through the Imports of
            ' System.Environment above. It is read again on each access, so it always gives the
            ' name of the computer the process is running on at that moment.
            Return MachineName
        End Get
    End Property

    ''' <summary>
    ''' アドレス
    ''' </summary>
    Public Shared ReadOnly Property P_HomepageAddress() As String
        Get
            Return "https://jalsaren.example/"
        End Get
    End Property

    ''' <summary>
    ''' お問い合わせアドレス
    ''' </summary>
    Public Shared ReadOnly Property P_HomepageToiawase() As String
        Get
            Return "https://jalsaren.example/toiawase.php"
        End Get
    End Property


    ''' <summary>
    ''' 現在のパス
    ''' </summary>
    Public Shared ReadOnly Property CurrentPath() As String
        Get
            ' My.Application.Info.DirectoryPath is the folder that holds the application's
            ' assembly, not the process working directory. A change of current directory at run
            ' time therefore does not move this path. ToString on a String returns the same text.
            Return My.Application.Info.DirectoryPath.ToString
        End Get
    End Property

    ''' <summary>
    ''' DBパス
    ''' </summary>
    Public Shared ReadOnly Property DbPath() As String
        Get
            ' Returns CurrentPath, so the database files are looked for in the same folder as the
            ' executable. If that folder is C:\App, DbPath + DbName gives C:\App followed by the
            ' name below, because the name's leading backslash supplies the separator.
            Return CurrentPath
        End Get
    End Property

    ''' <summary>
    ''' DB名（本物）
    ''' </summary>
    Public Shared ReadOnly Property DbName() As String
        Get
            ' The leading backslash is what joins this name to DbPath in a concatenation. Passing
            ' it to Path.Combine instead would make the name count as rooted, so the folder would
            ' be dropped and the result would point at the drive root.
            Return "\lanmeria.jalsaren"
        End Get
    End Property

    ''' <summary>
    ''' DB名（バックアップ）
    ''' </summary>
    Public Shared ReadOnly Property BackupDb() As String
        Get
            ' Lives in the same folder as the main database and is built with the same
            ' concatenation. Only its extension differs from DbName, which keeps the two paths
            ' apart.
            Return "\lanmeria.backup"
        End Get
    End Property

    ''' <summary>
    ''' DB名（テンポラリー）
    ''' </summary>
    Public Shared ReadOnly Property OptimizeDb() As String
        Get
            ' A third file name in the database folder. Like the others, it starts with a
            ' backslash so that DbPath plus this name forms a complete path.
            Return "\lanmeria.temp"
        End Get
    End Property

    ''' <summary>
    ''' DB名（初期）
    ''' </summary>
    Public Shared ReadOnly Property InitDb() As String
        Get
            ' The one database name here with a different stem. It still starts with a backslash,
            ' so it joins to DbPath in the same way as the other database names.
            Return "\init.jalsaren"
        End Get
    End Property

    ''' <summary>
    ''' テンプレートパス
    ''' </summary>
    Public Shared ReadOnly Property Lv_TemplateFilePath() As String
        Get
            ' Templates are taken from the executable's folder, the same folder as DbPath. Moving
            ' the templates elsewhere means changing this property, not CurrentPath.
            Return CurrentPath
        End Get
    End Property

    ''' <summary>
    ''' 出力先パス
    ''' </summary>
    Public Shared ReadOnly Property Lv_OutputTemplate() As String
        Get
            ' Environment.GetFolderPath with DesktopDirectory returns the current user's physical
            ' desktop folder. It is looked up on every access, so each Windows user gets output on
            ' their own desktop.
            Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory).ToString
        End Get
    End Property

    ''' <summary>
    ''' 警告部分のテンプレを設定
    ''' </summary>
    Public Shared ReadOnly Property Lv_KeikokuTemplate() As String
        Get
            ' The template names carry no extension and start with a backslash. Each is appended
            ' to Lv_TemplateFilePath to give the full template path.
            Return "\template00"
        End Get
    End Property

    ''' <summary>
    ''' 作業員名簿のテンプレ設定
    ''' </summary>
    Public Shared ReadOnly Property Lv_MeiboTemplate() As String
        Get
            Return "\template01"
        End Get
    End Property

    ''' <summary>
    ''' 車両届のテンプレ設定
    ''' </summary>
    Public Shared ReadOnly Property Lv_SharyouTemplate() As String
        Get
            Return "\template02"
        End Get
    End Property


    ''' <summary>
    ''' 警告一覧の出力ファイル名
    ''' </summary>
    Public Shared ReadOnly Property Lv_KeikokuOutput() As String
        Get
            ' The output names also start with a backslash and carry no extension. Each is
            ' appended to Lv_OutputTemplate, so the generated files land on the desktop folder.
            Return "\警告一覧"
        End Get
    End Property

    ''' <summary>
    ''' 作業員名簿の出力ファイル名
    ''' </summary>
    Public Shared ReadOnly Property Lv_MeiboOutput() As String
        Get
            Return "\全建統一様式第５号"
        End Get
    End Property

    ''' <summary>
    ''' 車両届の出力ファイル名
    ''' </summary>
    Public Shared ReadOnly Property Lv_SharyouOutput() As String
        Get
            ' The text after the backslash is the same as the sheet name returned by
            ' ExcelSheet.L_SHEET03. Changing one does not change the other.
            Return "\工事用車両届"
        End Get
    End Property



#Region "エクセルシート等の定数"
    ''' <summary>
    ''' Groups worksheet tab names with A1-style cell references. Header fields use full addresses
    ''' such as G4, per-row fields use column letters only, and a few Integer properties return the
    ''' number in their own name. The S00 members belong to the worker-list sheets and the S03
    ''' members to the vehicle sheet.
    ''' </summary>
    Structure ExcelSheet
        '--------------------------------------------
        'エクセルシート
        '--------------------------------------------
        Public Shared ReadOnly Property L_SHEET00() As String   '作業員名簿(保険付)
            Get
                ' Sheet-name properties return the tab caption as plain text. The text must match
                ' a tab in the template exactly, character for character, including the full-width
                ' parentheses here.
                Return "作業員名簿(保険付)"
            End Get
        End Property
        Public Shared ReadOnly Property L_SHEET01() As String   '作業員名簿
            Get
                Return "作業員名簿"
            End Get
        End Property
        Public Shared ReadOnly Property L_SHEET02() As String   '名簿別紙
            Get
                Return "名簿別紙"
            End Get
        End Property

        ''' <summary>
        ''' A Visual Basic Structure must declare at least one instance variable or event. All other
        ''' members here are Shared, so this field is what lets the structure compile. It is not
        ''' read anywhere in this class.
        ''' </summary>
        Public Error_Avoidance As String

        '作業員名簿(保険付)
        Public Shared ReadOnly Property L_S00_SAKUSEIYMD() As String '作成年月日
            Get
                ' Header fields return a full cell address, column letters plus row number. Each
                ' names one fixed cell on the worker-list sheet.
                Return "G4"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_TEISHUTSUYMD() As String  '提出年月日
            Get
                Return "T3"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_JIGYOSHO() As String  '事業所名
            Get
                Return "C5"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_SHOCHOMEI() As String '所長名
            Get
                Return "C6"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_COMPNAME1() As String  '会社名１
            Get
                Return "N6"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_COMPNAME2() As String  '会社名２
            Get
                Return "S6"
            End Get
        End Property

        ''' <summary>
        ''' From here on the worker-list fields return a column letter only. A row number must be
        ''' appended to form an address, so column B with row 14 gives B14.
        ''' </summary>
        Public Shared ReadOnly Property L_S00_SHIMEI() As String  '氏名
            Get
                Return "B"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_SHOKUSHU() As String  '職種
            Get
                Return "C"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_KOYOYMD() As String  '雇入れ年月日
            Get
                ' Column D is not used by any property in this list: SHOKUSHU takes C and KOYOYMD
                ' takes E.
                Return "E"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_SEINENYMD() As String  '生年月日
            Get
                Return "F"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_ADDRESS() As String  '住所
            Get
                Return "G"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_TELNO() As String  '電話番号
            Get
                Return "H"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_KENPOYMD() As String  '建設業退職金共済
            Get
                Return "I"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_BLOODTYPE() As String  '血液型
            Get
                Return "J"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_TKENPOYMD() As String  '特別教育修了年月日
            Get
                Return "K"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_T_KENPOINFO() As String  '特別教育修了区分
            Get
                Return "L"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_T_KENPONUM() As String  '特別教育修了番号
            Get
                Return "M"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_YATOI() As String  '雇用区分
            Get
                Return "N"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_GINOU() As String  '職種区分
            Get
                Return "O"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_MENKYO() As String  '資格種類区分
            Get
                Return "P"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NYUTAIYY() As String  '入退場年月日（年）
            Get
                ' Year, month and day use columns R, T and V, two apart. Columns S and U have no
                ' property, so each date part goes into its own cell, and changing one letter does
                ' not shift the others.
                Return "R"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NYUTAIMM() As String  '入退場年月日（月）
            Get
                Return "T"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NYUTAIDD() As String  '入退場年月日（日）
            Get
                Return "V"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_HITORIOYAKATA() As String  '一人親方区分
            Get
                Return "X"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_ROUSAIUMU() As String  '実日労災保険加入区分
            Get
                Return "Y"
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_HITORIOYAKATANUM() As String   '一人親方労災番号
            Get
                Return "Z"
            End Get
        End Property


        ''' <summary>
        ''' These return Integer rather than String, so they can go straight into row or column
        ''' arithmetic without conversion. Each returns the number in its name. L_S00_NUM6 falls
        ''' outside the 14 to 19 run.
        ''' </summary>
        Public Shared ReadOnly Property L_S00_NUM14() As Integer
            Get
                Return 14
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NUM15() As Integer
            Get
                Return 15
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NUM16() As Integer
            Get
                Return 16
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NUM17() As Integer
            Get
                Return 17
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NUM18() As Integer
            Get
                Return 18
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NUM19() As Integer
            Get
                Return 19
            End Get
        End Property
        Public Shared ReadOnly Property L_S00_NUM6() As Integer
            Get
                Return 6
            End Get
        End Property

        '工事用車両届
        Public Shared ReadOnly Property L_SHEET03() As String   '工事用車両届
            Get
                ' Unlike the worker-list fields, every S03 member below returns a full cell
                ' address. The vehicle sheet therefore has a fixed layout with one cell per field.
                Return "工事用車両届"
            End Get
        End Property

        ''' <summary>
        ''' Header cells of the vehicle sheet. The office and manager names sit in column E, and the
        ''' company, project and site agent sit in column V.
        ''' </summary>
        Public Shared ReadOnly Property L_S03_TEISHUTSUYMD() As String   '提出年月日
            Get
                Return "X3"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_JIGYOSHONAME() As String   '事業所名
            Get
                Return "E6"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_SHOCHONAME() As String   '所長名
            Get
                Return "E8"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_COMPNAME() As String   '会社名
            Get
                Return "V6"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_GENBADAIRININ() As String   '現場代理人
            Get
                Return "V10"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_KOJINAME() As String   '工事名
            Get
                Return "V8"
            End Get
        End Property

        ''' <summary>
        ''' Start and end values of a date range sit on the same row, start in column H and end in
        ''' column V. The same pattern repeats for the inspection, compulsory insurance and optional
        ''' insurance periods on rows 20, 25 and 28.
        ''' </summary>
        Public Shared ReadOnly Property L_S03_SIYOUYMDFROM() As String   '使用期間
            Get
                Return "H17"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_SIYOUYMDTO() As String   '使用期間
            Get
                Return "V17"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_SHOYUSHANAME() As String   '所有者
            Get
                Return "F18"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_ANZENKANRISHANAME() As String   '安全運転管理者
            Get
                Return "U18"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_KATASHIKI() As String   '　車種/型式
            Get
                Return "F19"
            End Get
        End Property
        ''' <summary>
        ''' Fields on the right half of the form use columns U, V or W. Their left-hand partners on
        ''' the same row use column F.
        ''' </summary>
        Public Shared ReadOnly Property L_S03_SHARYONUM() As String   '車両ナンバー
            Get
                Return "U19"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_SHAKENYMDFROM() As String   '車両検査
            Get
                Return "H20"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_SHAKENYMDTO() As String   '車両検査
            Get
                Return "V20"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNTENSHUNAME() As String   '運転者
            Get
                Return "F21"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNTENSHUBIRTH() As String   '運転者生年月日
            Get
                Return "V21"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNTENSHUADDRESS() As String   '運転者住所
            Get
                Return "F22"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNTENSHUMENSHURUI() As String   '運転免許種類
            Get
                Return "F23"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNTENSHUMENNUM() As String   '運転免許番号
            Get
                Return "W23"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_JIHOKENCOMPNAME() As String   '自賠責保険加入会社
            Get
                Return "F24"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_JIHOKENSHOKENNUM() As String   '自賠責証券番号
            Get
                Return "W24"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_JIHOKENYMDFROM() As String   '自賠責有効期限
            Get
                Return "H25"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_JIHOKENYMDTO() As String   '自賠責有効期限
            Get
                Return "V25"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_NIHOKENCOMPNAME() As String   '任意保険加入会社
            Get
                Return "F26"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_NIHOKENSHOKENNUM() As String   '任意保険証券番号
            Get
                Return "W26"
            End Get
        End Property
        ''' <summary>
        ''' The three optional-insurance cover amounts share row 27, in columns F, O and Y.
        ''' </summary>
        Public Shared ReadOnly Property L_S03_NIHOKENTAIJIN() As String   '任意保険対人
            Get
                Return "F27"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_NIHOKENTAIBUTSU() As String   '任意保険対物
            Get
                Return "O27"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_NIHOKENTOJOSHA() As String   '任意保険搭乗者
            Get
                Return "Y27"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_NIHOKENYMDFROM() As String   '任意保険有効期限
            Get
                Return "H28"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_NIHOKENYMDTO() As String   '任意保険有効期限
            Get
                Return "V28"
            End Get
        End Property

        ''' <summary>
        ''' The four route cells share row 29 and sit six columns apart. G is column 7, M is 13, S
        ''' is 19 and Y is 25. Any further route cell would follow the same spacing.
        ''' </summary>
        Public Shared ReadOnly Property L_S03_UNKOKEIRO1() As String   '運行経路
            Get
                Return "G29"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNKOKEIRO2() As String   '運行経路 
            Get
                Return "M29"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNKOKEIRO3() As String   '運行経路 
            Get
                Return "S29"
            End Get
        End Property
        Public Shared ReadOnly Property L_S03_UNKOKEIRO4() As String   '運行経路 
            Get
                Return "Y29"
            End Get
        End Property

    End Structure

#End Region

  ''' <summary>
  ''' msgコード定数
  ''' </summary>
    Structure message
        ''' <summary>
        ''' As in ExcelSheet, this instance field only meets the rule that a Structure needs an
        ''' instance member. Here it is Private, so outside code cannot see it.
        ''' </summary>
        Private Error_Avoidance As String

        '********************************************************
        'コード定数
        '********************************************************
        Public Shared ReadOnly Property L_MessageId00001() As String
            Get
                ' Codes are five-digit, zero-padded strings, so they compare and sort as text.
                ' There are two runs, 00001 to 00009 and 00100 to 00104. Each Id property has an
                ' Info property with the same suffix, but only the naming links the two; nothing
                ' in this class maps a code to its text.
                Return "00001"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00002() As String
            Get
                Return "00002"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00003() As String
            Get
                Return "00003"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00004() As String
            Get
                Return "00004"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00005() As String
            Get
                Return "00005"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00006() As String
            Get
                Return "00006"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00007() As String
            Get
                Return "00007"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00008() As String
            Get
                Return "00008"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00009() As String
            Get
                Return "00009"
            End Get
        End Property

        Public Shared ReadOnly Property L_MessageId00100() As String
            Get
                Return "00100"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00101() As String
            Get
                Return "00101"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00102() As String
            Get
                Return "00102"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00103() As String
            Get
                Return "00103"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageId00104() As String
            Get
                Return "00104"
            End Get
        End Property

        '********************************************************
        'メッセージ定数
        '********************************************************
        Public Shared ReadOnly Property L_MessageInfo00001() As String
            Get
                ' The 0000x texts report completion or failure of registration, deletion and
                ' spreadsheet output. They appear in success and failure pairs.
                Return "登録が完了しました。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00002() As String
            Get
                Return "登録できませんでした。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00003() As String
            Get
                Return "削除が完了しました。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00004() As String
            Get
                Return "削除できませんでした。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00005() As String
            Get
                Return "EXCEL出力が完了しました。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00006() As String
            Get
                Return "EXCELに出力できませんでした。"
            End Get
        End Property

        Public Shared ReadOnly Property L_MessageInfo00007() As String
            Get
                Return "00007"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00008() As String
            Get
                Return "00008"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00009() As String
            Get
                Return "会社情報マスタを登録してください。"
            End Get
        End Property

        ''' <summary>
        ''' The 001xx texts are input guidance. They tell the user to pick from a list, explain when
        ''' a record is included in menu notifications, and say that age and years of experience are
        ''' filled in automatically once a value is entered.
        ''' </summary>
        Public Shared ReadOnly Property L_MessageInfo00100() As String
            Get
                Return "一覧から参照、もしくは、入力してください。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00101() As String
            Get
                Return "一覧から参照してください。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00102() As String
            Get
                Return "登録した場合のみ、メニューでの通知対象になります。"
            End Get
        End Property
        ''' <summary>
        ''' Returns the same wording as L_MessageInfo00101. The two are separate literals, so
        ''' editing one leaves the other unchanged.
        ''' </summary>
        Public Shared ReadOnly Property L_MessageInfo00103() As String
            Get
                Return "一覧から参照してください。"
            End Get
        End Property
        Public Shared ReadOnly Property L_MessageInfo00104() As String
            Get
                Return "入力した場合、年齢と経験年数が自動計算されます。"
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' メニュー画面用メッセージ定数
    ''' </summary>
    Structure menuMessage
        ''' <summary>
        ''' Menu notices come in pairs for the same tracked expiry. The odd number is the text for
        ''' an approaching date and the next even number is the text for a date already passed, from
        ''' 00001 and 00002 up to 00015 and 00016. The items covered are health checks, special
        ''' health checks, driving licence, health insurance, sole-proprietor accident insurance,
        ''' vehicle inspection, compulsory insurance and optional insurance.
        ''' </summary>
        Private Error_Avoidance As String

        '********************************************************
        'メニュー画面用メッセージ定数
        '********************************************************
        Public Shared ReadOnly Property L_MenuMessageInfo00001() As String
            Get
                Return "まもなく前回の健康診断を受診してから１年経過"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00002() As String
            Get
                Return "前回の健康診断受診日から１年以上経過"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00003() As String
            Get
                ' The special health check notices speak of half a year, while 00001 and 00002
                ' speak of one year.
                Return "まもなく前回の特殊健康診断を受診してから半年"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00004() As String
            Get
                Return "前回の特殊健康診断受診日から半年以上経過"
            End Get
        End Property

        Public Shared ReadOnly Property L_MenuMessageInfo00005() As String
            Get
                Return "まもなく運転免許の有効期限"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00006() As String
            Get
                Return "運転免許の有効期限を経過"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00007() As String
            Get
                Return "まもなく健康保険の有効期限"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00008() As String
            Get
                Return "健康保険の有効期限を経過"
            End Get
        End Property

        Public Shared ReadOnly Property L_MenuMessageInfo00009() As String
            Get
                Return "まもなく一人親方労災保険の有効期限"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00010() As String
            Get
                Return "一人親方労災保険保険の有効期限を経過"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00011() As String
            Get
                Return "まもなく車検の有効期限"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00012() As String
            Get
                Return "車検の有効期限を経過"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00013() As String
            Get
                Return "まもなく自賠責保険の有効期限"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00014() As String
            Get
                Return "自賠責保険の有効期限を経過"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00015() As String
            Get
                Return "まもなく任意保険の有効期限"
            End Get
        End Property
        Public Shared ReadOnly Property L_MenuMessageInfo00016() As String
            Get
                Return "任意保険の有効期限を経過"
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' ログインメッセージ定数
    ''' </summary>
    Structure LoginMessage
        ''' <summary>
        ''' Login-screen texts covering licence registration, trial expiry and licence-code input.
        ''' The Private field again exists only to meet the Structure instance-member rule.
        ''' </summary>
        Private Error_Avoidance As String

        '********************************************************
        'ログイン画面用メッセージ定数
        '********************************************************
        Public Shared ReadOnly Property L_LoginMessageInfo00001() As String
            Get
                Return "この端末でライセンス登録されていません。"
            End Get
        End Property
        Public Shared ReadOnly Property L_LoginMessageInfo00002() As String
            Get
                Return "お試し期間が終了しました。"
            End Get
        End Property

        ''' <summary>
        ''' Despite its Menu prefix, this member belongs to LoginMessage. It returns the same text
        ''' as menuMessage.L_MenuMessageInfo00005, not menuMessage.L_MenuMessageInfo00003.
        ''' </summary>
        Public Shared ReadOnly Property L_MenuMessageInfo00003() As String
            Get
                Return "まもなく運転免許の有効期限"
            End Get
        End Property

        Public Shared ReadOnly Property L_LoginMessageInfo00011() As String
            Get
                ' Chr(13) + Chr(10) inserts a carriage return and line feed, so the text shows on
                ' two lines in a message box or a multi-line label. The + operator concatenates
                ' safely here because every operand is a String.
                Return "お試しでご利用の場合は、" + Chr(13) + Chr(10) + "そのまま［次へ］ボタンを押してください。"
            End Get
        End Property
        Public Shared ReadOnly Property L_LoginMessageInfo00012() As String
            Get
                ' Shown when an entered licence code is not found. The trial-path wording in 00011
                ' is a separate message.
                Return "入力されたライセンスコードは登録されていません。"
            End Get
        End Property

    End Structure

#Region "定数(プログラムで使用)"


    ''' <summary>
    ''' 選択されたコード格納変数
    ''' </summary>
    Public Shared p_SelectKbn As String

    ''' <summary>
    ''' 小画面の選択された値
    ''' </summary>
    Public Shared p_DtKogamen As DataTable


    ''' <summary>
    ''' 小画面選択フラグ
    ''' </summary>
    Public Shared p_IsSelectFlg As Boolean = False


    ''' <summary>
    ''' 既存フラグ
    ''' </summary>
    Public Shared p_IsExistsFlg As Boolean = False

    ''' <summary>
    ''' メンバーマスタダイアログ終了フラグ
    ''' </summary>
    Public Shared p_IsEndFlg As Boolean = True


#End Region

End Class
