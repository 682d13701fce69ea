Option Strict On
Imports System.Data.OleDb

''' <summary>
''' Holds one new-customer questionnaire row of the table in _tablename. The public fields map
''' one-to-one onto its columns through readData and insert.
''' </summary>
Public Class CCustomerQuest
       Inherits CDbSessionObject
#Region "data fields"

       ''' <summary>
       ''' Each Boolean field is read with CBool in readData and sent as DbType.Boolean in insert.
       ''' clear sets it to False, so a cleared object writes False to every flag column.
       ''' </summary>
       Public dailyMakeup As Boolean
       Public dailyWash As Boolean
	''' <summary>
	''' durationHairstyling and stylingSince are Int32 columns. clear sets them to 0, readData
	''' converts them with CInt, and insert sends them as DbType.Int32.
	''' </summary>
	Public durationHairstyling As Integer
       Public stylingSince As Integer
       ''' <summary>
       ''' changeStyling, changeColor and dreamStyling are Byte and go to the database as
       ''' DbType.Byte, so only 0 to 255 can be stored or read back.
       ''' </summary>
       Public changeStyling As Byte
       ''' <summary>
       ''' Like changeStyling, this is reset to 0 by clear. A cleared object therefore stores 0 here
       ''' unless the caller assigns another value before insert.
       ''' </summary>
       Public changeColor As Byte
       Public dreamStyling As Byte
       ''' <summary>
       ''' The wish fields map to the haarwunsch_ columns. Each is an independent flag, and nothing
       ''' in this class stops several from being True at once.
       ''' </summary>
       Public wishFashionLook As Boolean
       Public wishNewCut As Boolean
       Public wishGloss As Boolean
       Public wishVolume As Boolean
       Public wishNaturalWaves As Boolean
       Public wishWispOfHairNatural As Boolean
       Public wishWispOfHairFlashy As Boolean
       Public wishIntensiveNaturalHairColor As Boolean
       Public wishOtherHairColor As Boolean
       Public wishVariations As Boolean
       ''' <summary>
       ''' The want fields map to the haarwunsch2_ columns, not the haarwunsch_ ones. The prefix
       ''' matters when adding a column to the INSERT list.
       ''' </summary>
       Public wantAnalysis As Boolean
       Public wantCareInfo As Boolean
       Public wantAdvice As Boolean
       Public wantStylingTip As Boolean
       ''' <summary>
       ''' suggestionByFriend and suggestionByFriendName are stored independently. The class does
       ''' not require a name when the flag is True, and it does not clear the name when the flag is
       ''' False.
       ''' </summary>
       Public suggestionByFriend As Boolean
       ''' <summary>
       ''' String fields are reset to an empty string by clear, not to Nothing. A cleared object
       ''' therefore inserts empty text rather than leaving the value unset.
       ''' </summary>
       Public suggestionByFriendName As String
       Public suggestionByNewpaper As Boolean
       Public suggestionByFlyer As Boolean
       Public suggestionByPhonebook As Boolean
       Public suggestionByPlace As Boolean
       Public suggestionByWindow As Boolean
       Public suggestionByLetter As Boolean
       Public suggestionByWWW As Boolean
       ''' <summary>
       ''' suggestionByMisc pairs with suggestionByMiscText in the same way that suggestionByFriend
       ''' pairs with its name field. Neither value depends on the other.
       ''' </summary>
       Public suggestionByMisc As Boolean
       Public suggestionByMiscText As String
       ''' <summary>
       ''' The style flags are separate columns, so more than one style can be stored for one row.
       ''' </summary>
       Public styleNatural As Boolean
       Public styleClassical As Boolean
       Public styleStylish As Boolean
       Public styleSportive As Boolean
       Public styleFeminine As Boolean
       Public styleMasculine As Boolean
       Public styleExperimental As Boolean
       ''' <summary>
       ''' styleRemark maps to the column named just "stil", without the stil_ prefix that the style
       ''' flags use.
       ''' </summary>
       Public styleRemark As String
#End Region

#Region "DbSessionObject members"
       ''' <summary>
       ''' When set, this session is used by every instance instead of __session. It stays in
       ''' effect until DisconnectFromSession, because it is Shared.
       ''' </summary>
       Friend Shared _connectedSession As CDbSession = Nothing

       ''' <summary>
       ''' Shared, so every instance reports the same table through tablename. insert writes its
       ''' table name literally in the SQL text, so changing this value alone does not change where
       ''' insert writes.
       ''' </summary>
       Protected Shared _tablename As String = "neukunden_fragebogen"
       ''' <summary>
       ''' Fallback session, created once for the whole class and shared by all instances.
       ''' </summary>
       Protected Shared __session As New CDbSession("kunde")
       ''' <summary>
       ''' Only the reference is stored. sess is never assigned here, so ByRef leaves the caller's
       ''' variable unchanged. The choice applies to every instance at once, including objects
       ''' created earlier.
       ''' </summary>
       Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
           _connectedSession = sess
       End Sub
       ''' <summary>
       ''' Setting the shared reference to Nothing makes _session fall back to __session. The
       ''' previously connected session is only forgotten, not closed or otherwise touched.
       ''' </summary>
       Public Shared Sub DisconnectFromSession()
           _connectedSession = Nothing
       End Sub
       ''' <summary>
       ''' The connected session, if any, takes priority over the fallback. Both readData and
       ''' insert go through this choice.
       ''' </summary>
       Friend Shared ReadOnly Property _session As CDbSession
           Get
               ' An explicit Is Nothing check decides the choice. For example, after
               ' ConnectToSession(x) this returns x, and after DisconnectFromSession it returns
               ' the class-wide fallback.
               If Not _connectedSession Is Nothing Then Return _connectedSession
               Return __session
           End Get
       End Property

       ''' <summary>
       ''' The instance-level session property uses the same shared choice as _session, so no
       ''' instance can hold its own session.
       ''' </summary>
       Protected Overrides ReadOnly Property session As calrodex.CDbSession
           Get
               ' Because this reads the shared property on every access, a ConnectToSession call
               ' made between two uses of session changes which session the second use gets.
               Return _session
           End Get
       End Property

       ''' <summary>
       ''' The table name is per class, not per instance.
       ''' </summary>
       Protected Overrides ReadOnly Property tablename As String
           Get
               Return _tablename
           End Get
       End Property
#End Region
       ''' <summary>
       ''' Resets every questionnaire field to False, 0 or an empty string. id is not touched, so a
       ''' cleared object keeps its row key.
       ''' </summary>
       Public Overrides Sub clear()

           ' The fields are reset in the same order as their declarations, which makes it easier
           ' to check that none is missed when a field is added.
           dailyMakeup = False
           dailyWash = False
           durationHairstyling = 0
           stylingSince = 0
           changeStyling = 0
           changeColor = 0
           dreamStyling = 0
           wishFashionLook = False
           wishNewCut = False
           wishGloss = False
           wishVolume = False
           wishNaturalWaves = False
           wishWispOfHairNatural = False
           wishWispOfHairFlashy = False
           wishIntensiveNaturalHairColor = False
           wishOtherHairColor = False
           wishVariations = False
           wantAnalysis = False
           wantCareInfo = False
           wantAdvice = False
           wantStylingTip = False
           suggestionByFriend = False
           ' An empty string here also means readData followed by clear leaves no text from the
           ' previous row.
           suggestionByFriendName = ""
           suggestionByNewpaper = False
           suggestionByFlyer = False
           suggestionByPhonebook = False
           suggestionByPlace = False
           suggestionByWindow = False
           suggestionByLetter = False
           suggestionByWWW = False
           suggestionByMisc = False
           suggestionByMiscText = ""
           styleNatural = False
           styleClassical = False
           styleStylish = False
           styleSportive = False
           styleFeminine = False
           styleMasculine = False
           styleExperimental = False
           styleRemark = ""
	End Sub

	''' <summary>
	''' Reads from the session chosen by _session, so the current row must be positioned there,
	''' not in the session passed in.
	''' </summary>
	Public Overrides Sub readData(ByRef sess As CDbSession)
           ' The shared choice is captured once, so every field below is read from the same
           ' session object.
           Dim s As CDbSession
           s = _session

           ' Each value is converted to its field type. If Value returns something the conversion
           ' cannot take, such as DBNull, the conversion throws and the remaining fields keep
           ' their old values.
           id = CInt(s.Value("id", DbType.Int32))
           ' CBool turns any nonzero number into True and zero into False. For example, a value of
           ' -1 or 1 gives True, and 0 gives False.
           dailyMakeup = CBool(s.Value("taegliches_makeup", DbType.Boolean))
           dailyWash = CBool(s.Value("taegliches_haarewaschen", DbType.Boolean))
           ' If Value returns a fractional number, CInt rounds it half to even. For example, 2.5
           ' becomes 2 and 3.5 becomes 4.
           durationHairstyling = CInt(s.Value("dauer_hairstyling", DbType.Int32))
           stylingSince = CInt(s.Value("frisur_seit_wann", DbType.Int32))
           ' CByte throws an OverflowException for anything outside 0 to 255. For example, a
           ' stored 300 stops readData at this line.
           changeStyling = CByte(s.Value("veraederung_frisur", DbType.Byte))
           ' The 0 to 255 limit of CByte applies here and to dreamStyling on the next line,
           ' exactly as it does for changeStyling.
           changeColor = CByte(s.Value("veraenderung_farbe", DbType.Byte))
           dreamStyling = CByte(s.Value("wunschfrisur", DbType.Byte))
           ' The field order here follows the declarations and the INSERT column list. Keeping all
           ' three in the same order makes it easier to check them against one another.
           wishFashionLook = CBool(s.Value("haarwunsch_modischer_look", DbType.Boolean))
           wishNewCut = CBool(s.Value("haarwunsch_neuer_schnitt", DbType.Boolean))
           wishGloss = CBool(s.Value("haarwunsch_glanz", DbType.Boolean))
           wishVolume = CBool(s.Value("haarwunsch_volumen", DbType.Boolean))
           wishNaturalWaves = CBool(s.Value("haarwunsch_natuerliche_locken", DbType.Boolean))
           wishWispOfHairNatural = CBool(s.Value("haarwunsch_straehnen_natuerlich", DbType.Boolean))
           wishWispOfHairFlashy = CBool(s.Value("haarwunsch_straehnen_auffallend", DbType.Boolean))
           wishIntensiveNaturalHairColor = CBool(s.Value("haarwunsch_intensive_naturhaarfarbe", DbType.Boolean))
           wishOtherHairColor = CBool(s.Value("haarwunsch_andere_haarfarbe", DbType.Boolean))
           wishVariations = CBool(s.Value("haarwunsch_variationsmoeglichkeit", DbType.Boolean))
           ' These haarwunsch2_ columns fill the want fields. The column prefix is what separates
           ' them from the wish fields above.
           wantAnalysis = CBool(s.Value("haarwunsch2_analyse", DbType.Boolean))
           wantCareInfo = CBool(s.Value("haarwunsch2_pflegeinfo", DbType.Boolean))
           wantAdvice = CBool(s.Value("haarwunsch2_beratung", DbType.Boolean))
           wantStylingTip = CBool(s.Value("haarwunsch2_styling_tipps", DbType.Boolean))
           suggestionByFriend = CBool(s.Value("empfehlung_person", DbType.Boolean))
           ' CStr copies the text as returned. readData does not trim it or replace empty values.
           suggestionByFriendName = CStr(s.Value("empfehlung_name_person", DbType.AnsiString))
           suggestionByNewpaper = CBool(s.Value("empfehlung_zeitung", DbType.Boolean))
           suggestionByFlyer = CBool(s.Value("empfehlung_flyer", DbType.Boolean))
           suggestionByPhonebook = CBool(s.Value("empfehlung_telefonbuch", DbType.Boolean))
           suggestionByPlace = CBool(s.Value("empfehlung_lage", DbType.Boolean))
           suggestionByWindow = CBool(s.Value("empfehlung_schaufenster", DbType.Boolean))
           suggestionByLetter = CBool(s.Value("empfehlung_anschreiben", DbType.Boolean))
           suggestionByWWW = CBool(s.Value("empfehlung_internet", DbType.Boolean))
           suggestionByMisc = CBool(s.Value("empfehlung_sonstiges", DbType.Boolean))
           ' The free-text companion of suggestionByMisc is read just after its flag, matching
           ' their order in the INSERT statement.
           suggestionByMiscText = CStr(s.Value("empfehlung_sonstiges_text", DbType.AnsiString))
           styleNatural = CBool(s.Value("stil_natuerlich", DbType.Boolean))
           styleClassical = CBool(s.Value("stil_klassisch", DbType.Boolean))
           styleStylish = CBool(s.Value("stil_stylish", DbType.Boolean))
           styleSportive = CBool(s.Value("stil_sportlich", DbType.Boolean))
           styleFeminine = CBool(s.Value("stil_feminin", DbType.Boolean))
           styleMasculine = CBool(s.Value("stil_maskulin", DbType.Boolean))
           styleExperimental = CBool(s.Value("stil_experimentell", DbType.Boolean))
           ' The last column read is "stil", which fills styleRemark.
           styleRemark = CStr(s.Value("stil", DbType.AnsiString))

           ' Only the local reference is dropped. The shared session it pointed to stays alive and
           ' selected.
           s = Nothing

	End Sub

	''' <summary>
	''' Clearing first gives every field a defined value before retrieve runs.
	''' </summary>
	Sub New(ByVal id As Integer)

		' Calling clear before retrieve ensures that any field retrieve does not fill still holds
		' False, 0 or an empty string.
		clear()
		' Me is required because the parameter id hides the inherited field of the same name.
		' Without it, the assignment would target the parameter.
		Me.id = id
		' id is assigned before retrieve runs, so retrieve sees this object's id.
		retrieve()

	End Sub


	''' <summary>
	''' Writes all fields as a new row, including id, so the caller must supply an id not
	''' already used in the table.
	''' </summary>
	Public Sub insert()
		' The session is held in a local variable so that the catch block can abort the same
		' session that the prepare and execute steps used.
		Dim s As CDbSession
		' Reset before the attempt so a failure from an earlier call is not reported again
		' after a successful insert.
		hasError = False
		' The session property resolves to the connected session if there is one, and otherwise to
		' the class-wide fallback, the same choice readData makes.
		s = session
           Try
               ' There are 41 columns and 41 placeholders. Adding or removing a column means
               ' changing the column list, the VALUES list and the AddParam calls together.
               s.PrepareSelect("INSERT INTO neukunden_fragebogen" & " (id" & _
               ", taegliches_makeup" & _
               ", taegliches_haarewaschen" & _
               ", dauer_hairstyling" & _
               ", frisur_seit_wann" & _
               ", veraederung_frisur" & _
               ", veraenderung_farbe" & _
               ", wunschfrisur" & _
               ", haarwunsch_modischer_look" & _
               ", haarwunsch_neuer_schnitt" & _
               ", haarwunsch_glanz" & _
               ", haarwunsch_volumen" & _
               ", haarwunsch_natuerliche_locken" & _
               ", haarwunsch_straehnen_natuerlich" & _
               ", haarwunsch_straehnen_auffallend" & _
               ", haarwunsch_intensive_naturhaarfarbe" & _
               ", haarwunsch_andere_haarfarbe" & _
               ", haarwunsch_variationsmoeglichkeit" & _
               ", haarwunsch2_analyse" & _
               ", haarwunsch2_pflegeinfo" & _
               ", haarwunsch2_beratung" & _
               ", haarwunsch2_styling_tipps" & _
               ", empfehlung_person" & _
               ", empfehlung_name_person" & _
               ", empfehlung_zeitung" & _
               ", empfehlung_flyer" & _
               ", empfehlung_telefonbuch" & _
               ", empfehlung_lage" & _
               ", empfehlung_schaufenster" & _
               ", empfehlung_anschreiben" & _
               ", empfehlung_internet" & _
               ", empfehlung_sonstiges" & _
               ", empfehlung_sonstiges_text" & _
               ", stil_natuerlich" & _
               ", stil_klassisch" & _
               ", stil_stylish" & _
               ", stil_sportlich" & _
               ", stil_feminin" & _
               ", stil_maskulin" & _
               ", stil_experimentell" & _
               ", stil" & _
               ")" & _
               " VALUES" _
               & " (@p1" & _
                   ", @p2" & _
                   ", @p3" & _
                   ", @p4" & _
                   ", @p5" & _
                   ", @p6" & _
                   ", @p7" & _
                   ", @p8" & _
                   ", @p9" & _
                   ", @p10" & _
                   ", @p11" & _
                   ", @p12" & _
                   ", @p13" & _
                   ",  @p14" & _
                   ", @p15" & _
                   ", @p16" & _
                   ", @p17" & _
                   ", @p18" & _
                   ", @p19" & _
                   ", @p20" & _
                   ", @p21" & _
                   ", @p22" & _
                   ", @p23" & _
                   ", @p24" & _
                   ", @p25" & _
                   ", @p26" & _
                   ", @p27" & _
                   ", @p28" & _
                   ", @p29" & _
                   ", @p30" & _
                   ", @p31" & _
                   ", @p32" & _
                   ", @p33" & _
                   ",@p34" & _
                   ",@p35" & _
                   ",@p36" & _
                   ",@p37" & _
                   ",@p38" & _
                   ",@p39" & _
                   ",@p40" & _
                   ",@p41" & _
               ")")
               ' With OLE DB, parameters bind by position rather than by name. These AddParam
               ' calls must therefore stay in exactly the same order as the column list above.
               s.AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' Position decides the binding. For example, taegliches_makeup is the second
               ' column, so this value fills @p2, and swapping two AddParam lines would store each
               ' value in the other's column.
               s.AddParam("taegliches_makeup", dailyMakeup, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("taegliches_haarewaschen", dailyWash, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' durationHairstyling goes to @p4 and stylingSince to @p5, matching their places in
               ' the column list.
               s.AddParam("dauer_hairstyling", durationHairstyling, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("frisur_seit_wann", stylingSince, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The Byte fields are sent as DbType.Byte. Their type already keeps them within 0
               ' to 255, the same range readData can read back.
               s.AddParam("veraederung_frisur", changeStyling, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("veraenderung_farbe", changeColor, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("wunschfrisur", dreamStyling, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The ten wish flags fill @p9 through @p18 in declaration order.
               s.AddParam("haarwunsch_modischer_look", wishFashionLook, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_neuer_schnitt", wishNewCut, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_glanz", wishGloss, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_volumen", wishVolume, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_natuerliche_locken", wishNaturalWaves, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_straehnen_natuerlich", wishWispOfHairNatural, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_straehnen_auffallend", wishWispOfHairFlashy, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_intensive_naturhaarfarbe", wishIntensiveNaturalHairColor, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_andere_haarfarbe", wishOtherHairColor, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch_variationsmoeglichkeit", wishVariations, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The four want flags fill @p19 through @p22.
               s.AddParam("haarwunsch2_analyse", wantAnalysis, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch2_pflegeinfo", wantCareInfo, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch2_beratung", wantAdvice, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("haarwunsch2_styling_tipps", wantStylingTip, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' suggestionByFriend is @p23, and its name text is @p24, sent next.
               s.AddParam("empfehlung_person", suggestionByFriend, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The text columns are sent as AnsiString, so characters outside the database's
               ' code page may not be stored exactly.
               s.AddParam("empfehlung_name_person", suggestionByFriendName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The source flags from newspaper to misc fill @p25 through @p32.
               s.AddParam("empfehlung_zeitung", suggestionByNewpaper, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_flyer", suggestionByFlyer, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_telefonbuch", suggestionByPhonebook, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_lage", suggestionByPlace, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_schaufenster", suggestionByWindow, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_anschreiben", suggestionByLetter, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_internet", suggestionByWWW, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("empfehlung_sonstiges", suggestionByMisc, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The misc text is @p33 and is sent as AnsiString, like the other text columns.
               s.AddParam("empfehlung_sonstiges_text", suggestionByMiscText, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' The seven style flags fill @p34 through @p40.
               s.AddParam("stil_natuerlich", styleNatural, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("stil_klassisch", styleClassical, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("stil_stylish", styleStylish, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("stil_sportlich", styleSportive, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("stil_feminin", styleFeminine, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("stil_maskulin", styleMasculine, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               s.AddParam("stil_experimentell", styleExperimental, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
               ' styleRemark is the 41st and last parameter and matches @p41 and the column
               ' "stil".
               s.AddParam("stil", styleRemark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

               ' FinishSelect runs only after ExecuteSelect succeeds. On any exception the catch
               ' block calls AbortSelect instead.
               s.ExecuteSelect()
               ' Reaching this line means the row was accepted without an exception, and hasError
               ' stays False from the reset at the start of insert.
               s.FinishSelect()
           Catch exc As Exception
               ' Errors are not rethrown. Callers must check hasError and errMessage after
               ' calling insert.
               errMessage = exc.Message
               ' hasError is set before AbortSelect runs. If AbortSelect itself throws, that
               ' exception leaves insert with hasError already True and errMessage already filled.
               hasError = True
               ' AbortSelect runs after any failure in PrepareSelect, AddParam or ExecuteSelect. A
               ' failed insert therefore does not leave the session with an unfinished statement.
               s.AbortSelect()
           End Try

           ' As in readData, only the local reference is cleared. The session stays selected for
           ' the next readData or insert.
           s = Nothing

       End Sub

End Class
