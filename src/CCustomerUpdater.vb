''' <summary>
''' Brings the customer database forward one version step per call, in two passes that keep separate
''' counters. SchemaUpdate reads existingVer and runs the single step for that number, such as
''' adding, renaming or resizing columns or creating tables, then advances existingVer with IncPatch
''' on success. DataUpdate does the same against existingVerData and writes or rewrites rows. Each
''' call handles one version number, so moving across several numbers takes several calls. The data
''' step at 1008 inserts into tables that the schema step at 1008 creates, so that schema step must
''' have run first; all work goes through the CDbSession shared as CCustomerData._session or
''' CCustomerDataList._session.
''' </summary>
Public Class CCustomerUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub

    ''' <summary>
    ''' Update data versions after schema update
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DataUpdate() As Boolean
        ' ret starts False. Case Else sets it True for any data version that needs no work. A
        ' matched case whose required version is too low keeps False.
        Dim ret As Boolean = False

        Select Case existingVerData.Int
            Case 1002
                ' At data version 1002 with at least 1003 required, this recomputes and stores the
                ' color and wave flags of every customer through customer1000To1001.
                If (True = (requiredVersionForData.int >= 1003)) Then
                    ret = customer1000To1001()
                End If
            Case 1008
                ' At data version 1008, the lookup rows are inserted into the tables that the 1008
                ' schema step creates.
                If (True = (requiredVersionForData.int >= 1009)) Then
                    ret = customerdata1008To1009()
                End If
            Case Else
                ret = True
        End Select

        ' The data version advances whatever ret holds, so a failed data step still moves
        ' existingVerData on. The caller only learns of the failure from the returned False.
        existingVerData.IncPatch()
        Return (ret)
    End Function

    ''' <summary>
    ''' Update database schema. This function is called if the actual schema version is smaller than the
    ''' software requires
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SchemaUpdate() As Boolean
        ' ret stays True when the required version is not above the existing one. It also stays
        ' True when no case matches, for example at 1007, which has no step here.
        Dim ret As Boolean = True

        If (requiredVer.Int > existingVer.Int) Then
            Select Case existingVer.Int
                Case 1000
                    ret = customer1000To1001()
                Case 1001
                    ret = customer1001To1002()
                Case 1002
                    ret = customer1002To1003()
                Case 1003
                    ret = customer1003To1004()
                Case 1004
                    ret = customer1004To1005()
                Case 1005
                    ret = customer1005To1006()
                Case 1006
                    ret = customer1006To1007()
                Case 1008
                    ret = customer1008To1009()
                Case 1009
                    ret = customer1009To1010()
                Case 1010
                    ret = customer1010To1011()
                Case 1011
                    ret = customer1011To1012()
                Case 1012
                    ret = customer1012To1013()
            End Select
        End If
        ' Only a True ret advances existingVer, so a failed step leaves the version unchanged.
        ' Because ret is also True when nothing ran, the version advances in those cases too.
        If (True = ret) Then
            existingVer.IncPatch()
        End If
        Return ret
    End Function

    ''' <summary>
    ''' update customer data version 1000 (software version 2.0) to 1001 (software version 2.1)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function customer1000To1001() As Boolean
        Dim ret As Boolean = True
        Dim customers As CCustomerDataList = New CCustomerDataList
        Dim connectedExternal As Boolean = False
        Dim session As CDbSession = CCustomerData._session

        Try
            ' Every customer is loaded into memory before any change, so both loops below work on
            ' the same objects.
            customers.retrieveAllCustomers()
            ' now we have all list elements, let's update them in the database
            session.Begin()
            ' The first pass only recomputes each customer's color and wave flags from its own
            ' check methods. Nothing is written to the database in this session.
            For Each c As CCustomerData In customers.CustomerList
                c.colorCustomer = c.checkColorCustomer()
                c.waveCustomer = c.checkWaveCustomer()
            Next
            session.Finish()
            ' A second session writes each customer back with update, only after the flags of all
            ' customers have been set.
            session.Begin()
            For Each c As CCustomerData In customers.CustomerList
                c.update()
            Next
            session.Finish()

        Catch ex As Exception
            ' abort the select session
            session.AbortSelect()
            ' Any exception while loading, computing or writing ends in AbortSelect and a False
            ' result, which SchemaUpdate and DataUpdate pass on.
            ret = False
        End Try
        ' These lines come after the Try block, so the list is cleared on success and after a
        ' caught exception alike.
        customers.clear()
        customers = Nothing
        session = Nothing

        Return (ret)
    End Function

    ''' <summary>
    ''' Update the customer data version 1001 (software versoin 2.1) to 1002 (software version 2.2)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function customer1001To1002() As Boolean
        Dim session As CDbSession = CCustomerDataList._session
        Dim ret As Boolean = True
        Dim customers As CCustomerDataList = New CCustomerDataList
        Dim connectedExternal As Boolean = False

        session.Begin()
        Try
            customers.retrieveAllCustomers()
            ' Customers are connected to the same session the list uses for the duration of the
            ' writes. Finally disconnects them whether the writes succeed or fail.
            CCustomerData.ConnectToSession(session)
            ' now we have all list elements, let's update them in the database
            For Each c As CCustomerData In customers.CustomerList
                ' Each customer is written back exactly as retrieveAllCustomers loaded it. This
                ' step edits no field itself.
                c.update()
            Next
            session.Finish()
        Catch ex As Exception
            ' abort the session
            session.AbortSelect()
            ret = False
        Finally
            ' Clearing and disconnecting in Finally keeps the list and the session link from
            ' outliving this step, even after an exception.
            customers.clear()
            CCustomerData.DisconnectFromSession()
        End Try
        Return (ret)
    End Function

    Private Function customer1002To1003() As Boolean
        Dim session As CDbSession = CCustomerDataList._session
        Dim ret As Boolean = True

        ' An exception inside the block is reported as failure. The session still finishes and
        ' failure is returned.
        session.Begin()
        Try

            ' bonus_credits is added to behandlung as an Int32 column, and its result starts ret.
            Dim col As CAdoCol = New CAdoCol("bonus_credits", DbType.Int32, False, False, False, 0, False, False, 0, False)
            ret = session.AddColumnToTable("behandlung", col)
            ' VB's And evaluates both operands, so each later change still runs after an earlier
            ' one fails. ret ends True only if every change succeeded.
            ret = ret And session.RenameColumn("kunde", "bonus", "bonus_credits")

            ' Each resize pair is skipped when its table is absent, which leaves ret as it was.
            If (session.ExistTable("collection_farbton")) Then
                ret = ret And session.SetColumnSize("collection_farbton", "farbton_rezept", 100)
                ret = ret And session.SetColumnSize("collection_farbton", "hersteller", 60)
            End If
            If (session.ExistTable("rezeptur_teilfarben")) Then
                ret = ret And session.SetColumnSize("rezeptur_teilfarben", "farbmischung", 100)
                ret = ret And session.SetColumnSize("rezeptur_teilfarben", "bemerkung", 60)
            End If

        Catch ex As Exception
            ret = False
        End Try
        ' Finish sits after the Try block, so the session is finished on success and after a
        ' caught exception alike.
        session.Finish()

        Return (ret)
    End Function

    Private Function customer1003To1004() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCustomerData._session

        With session
            ' A database without kunde is left unchanged and keeps ret True. Otherwise plz is
            ' resized to 8, and that result is the step's result.
            If Not (.ExistTable("kunde")) Then
            Else
                ret = session.SetColumnSize("kunde", "plz", 8)
            End If
        End With

        Return (ret)
    End Function

    Private Function customer1004To1005() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCustomerData._session

        With session
            ' Both changes apply only when rezeptur_teilfarben exists; without the table the step
            ' reports success.
            If (.ExistTable("rezeptur_teilfarben")) Then
                ' farbmischung is changed to DbType.String, passing an empty string as the last
                ' argument. entwickler is then sized to 100, and And joins both results.
                ret = session.ChangeColumnType("rezeptur_teilfarben", "farbmischung", DbType.String, "")
                ret = ret And session.SetColumnSize("rezeptur_teilfarben", "entwickler", 100)

            End If
        End With

        Return (ret)
    End Function

    Private Function customer1005To1006() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCustomerData._session

        With session
            ' No table check is made here, so the step's result is exactly the result of resizing
            ' behandlung_artikel.artikel to 100.
            ret = session.SetColumnSize("behandlung_artikel", "artikel", 100)
        End With

        Return (ret)
    End Function

    Private Function customer1006To1007() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCustomerData._session

        With session
            ' Three columns of neukunden_fragebogen go through AllowColumnZero. And keeps every
            ' call running, and ret is True only if all three succeed.
            ret = session.AllowColumnZero("neukunden_fragebogen", "empfehlung_name_person")
            ret = ret And session.AllowColumnZero("neukunden_fragebogen", "empfehlung_sonstiges_text")
            ret = ret And session.AllowColumnZero("neukunden_fragebogen", "stil")
        End With

        Return (ret)
    End Function

    Private Function customer1008To1009() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCustomerData._session

        With session
            ' Aktualisierung wg Kosmetikteil in allen Datenbanken
            If Not (.ExistTable("kosmetik_behandlung")) Then

                ' ret takes this first result directly. Later tables combine theirs with And, so
                ' every table is attempted even after a failure. Each table starts from an id
                ' COUNTER primary key, and its other columns are added separately with
                ' AddColumnsToTable.
                ret = session.AddTable("kosmetik_behandlung", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim cols(10) As CAdoCol

                cols(0) = New CAdoCol("kunden_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(1) = New CAdoCol("mitarbeiter_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(3) = New CAdoCol("datum", DbType.DateTime, False, False, False, 0, False, False, 0, False)
                cols(4) = New CAdoCol("bemerkung", DbType.AnsiString, False, False, False, 125, 1, False, 0, False)
                cols(5) = New CAdoCol("preis", DbType.Currency, False, False, False, 0, False, False, 0, False)

                ret = ret And session.AddColumnsToTable("kosmetik_behandlung", cols)
            End If
            If Not (.ExistTable("kosmetiktyp_lu")) Then

                ret = ret And session.AddTable("kosmetiktyp_lu", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim cols(2) As CAdoCol

                cols(0) = New CAdoCol("bezeichnung", DbType.AnsiString, False, False, False, 30, 1, False, 0, False)
                cols(1) = New CAdoCol("translation_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(2) = New CAdoCol("translation_table", DbType.AnsiString, False, False, False, 20, 1, False, 0, False)

                ret = ret And session.AddColumnsToTable("kosmetiktyp_lu", cols)
            End If
            If Not (.ExistTable("kosmetiktechnik_lu")) Then

                ret = ret And session.AddTable("kosmetiktechnik_lu", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim cols(2) As CAdoCol

                cols(0) = New CAdoCol("bezeichnung", DbType.AnsiString, False, False, False, 30, 1, False, 0, False)
                cols(1) = New CAdoCol("translation_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(2) = New CAdoCol("translation_table", DbType.AnsiString, False, False, False, 20, 1, False, 0, False)

                ret = ret And session.AddColumnsToTable("kosmetiktechnik_lu", cols)
            End If
            If Not (.ExistTable("kosmetik_beh_region_lu")) Then

                ret = ret And session.AddTable("kosmetik_beh_region_lu", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim cols(3) As CAdoCol

                cols(0) = New CAdoCol("bezeichnung", DbType.AnsiString, False, False, False, 30, 1, False, 0, False)
                ' lfd_nummer is a five-character string, wide enough for codes such as '12a' and
                ' '10' that customerdata1008To1009 inserts.
                cols(1) = New CAdoCol("lfd_nummer", DbType.AnsiString, False, False, False, 5, 1, False, 0, False)
                cols(2) = New CAdoCol("translation_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(3) = New CAdoCol("translation_table", DbType.AnsiString, False, False, False, 20, 1, False, 0, False)

                ret = ret And session.AddColumnsToTable("kosmetik_beh_region_lu", cols)
            End If
            If Not (.ExistTable("kosmetik_teilbehandlung")) Then

                ret = ret And session.AddTable("kosmetik_teilbehandlung", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim cols(5) As CAdoCol

                cols(0) = New CAdoCol("kosmetik_behandlung_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(1) = New CAdoCol("beschreibung", DbType.AnsiString, False, False, False, 100, 1, False, 0, False)
                cols(2) = New CAdoCol("region_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(3) = New CAdoCol("produkt", DbType.AnsiString, False, False, False, 60, 1, False, 0, False)
                cols(4) = New CAdoCol("technik_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(5) = New CAdoCol("typ_id", DbType.Int32, False, False, False, 0, False, False, 0, False)

                ret = ret And session.AddColumnsToTable("kosmetik_teilbehandlung", cols)
            End If
            If Not (.ExistTable("collection_kosmetik_teilbehandlung")) Then

                ' This table gets the same six columns as kosmetik_teilbehandlung:
                ' kosmetik_behandlung_id, beschreibung, region_id, produkt, technik_id and typ_id.
                ret = ret And session.AddTable("collection_kosmetik_teilbehandlung", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim cols(5) As CAdoCol

                cols(0) = New CAdoCol("kosmetik_behandlung_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(1) = New CAdoCol("beschreibung", DbType.AnsiString, False, False, False, 100, 1, False, 0, False)
                cols(2) = New CAdoCol("region_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(3) = New CAdoCol("produkt", DbType.AnsiString, False, False, False, 60, 1, False, 0, False)
                cols(4) = New CAdoCol("technik_id", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(5) = New CAdoCol("typ_id", DbType.Int32, False, False, False, 0, False, False, 0, False)

                ret = ret And session.AddColumnsToTable("collection_kosmetik_teilbehandlung", cols)
            End If
        End With

        Return (ret)
    End Function

    Private Function customer1009To1010() As Boolean
        Dim ret As Boolean = False
        Dim session As CDbSession = CCustomerData._session

        ' Three columns go to kunde, filter and filter_details. These constructor calls pass an
        ' eleventh argument: False for the Boolean columns and 0 for the Int32 one.
        Dim col As CAdoCol = New CAdoCol("cosmeticCustomer", DbType.Boolean, False, False, False, 0, False, False, 0, False, False)
        ret = session.AddColumnToTable("kunde", col)

        col = New CAdoCol("customerForCosmetics", DbType.Boolean, False, False, False, 0, False, False, 0, False, False)
        ret = ret And session.AddColumnToTable("filter", col)

        ' In filter_details the same column name is created as Int32, not Boolean as in filter.
        col = New CAdoCol("customerForCosmetics", DbType.Int32, False, False, False, 0, False, False, 0, False, 0)
        ret = ret And session.AddColumnToTable("filter_details", col)

        Return (ret)
    End Function

    Private Function customer1010To1011() As Boolean
        Dim ret As Boolean = False
        Dim session As CDbSession = CCustomerData._session

        ' bankAccount is an AnsiString of 34 characters, the same width as the iban column that
        ' the employee updater adds to mitarbeiter.
        Dim col As CAdoCol = New CAdoCol("bankAccount", DbType.AnsiString, False, False, False, 34, 1, False, 0, False)
        ret = session.AddColumnToTable("kunde", col)

        Return (ret)
    End Function

    Private Function customer1011To1012() As Boolean
        Dim ret As Boolean = False
        Dim session As CDbSession = CCustomerData._session

        Dim col As CAdoCol = New CAdoCol("DSGVO", DbType.Boolean, False, False, False, 0, False, False, 0, False, False)
        ' The Boolean DSGVO column goes onto kunde, and the add's result is the step's result.
        ret = session.AddColumnToTable("kunde", col)

        Return (ret)
    End Function
    Private Function customer1012To1013() As Boolean
        Dim ret As Boolean = False
        Dim session As CDbSession = CCustomerData._session

        Dim col As CAdoCol = New CAdoCol("dsgvoDoc", DbType.AnsiString, False, False, False, 255, 1, False, 0, False)
        ' dsgvoDoc is added to kunde as an AnsiString of up to 255 characters.
        ret = session.AddColumnToTable("kunde", col)

        Return (ret)
    End Function

    Private Function customerdata1008To1009() As Boolean
        ' ret is never reassigned, so this always returns True. The results of the ExecuteSQL
        ' calls are not checked.
        Dim ret As Boolean = True

        ' Only DataUpdate calls this, at data version 1008 with at least 1009 required. By then
        ' kosmetiktyp_lu and kosmetik_beh_region_lu exist from customer1008To1009.
        Dim session As CDbSession = CCustomerData._session

        With session

            ' Eight rows go into kosmetiktyp_lu, each giving only bezeichnung, so translation_id
            ' and translation_table are not set by these inserts.
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Gesichtsbehandlung')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Make-up')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Permanent Make-up')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Maniküre')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Pediküre')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Massage')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Nagelmodellage')")
            .ExecuteSQL("INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Wellness')")
            ' Forty-eight rows follow in kosmetik_beh_region_lu, each with bezeichnung and an
            ' lfd_nummer code of letters or digits. The counter ids come from insertion order, not
            ' from lfd_nummer. Nothing checks for existing rows before inserting.
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Gesicht', 'A')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Stirn', 'B')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Stirn rechts', '1')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Stirn links', '3')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nasenwurzel', '2')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Ohr links', '4')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Ohr rechts', '10')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Augen', 'C')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Auge links', '6')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Auge rechts', '8')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Augenbrauen', 'D')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wimpern', 'E')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nase', '7')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange links o', '5')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange rechts o', '9')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Oberlippe', '12a')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Kinn', '12')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wangen', 'F')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange links u', '13')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange rechts u', '11')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hals', '14')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Dekolleté', '15')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Brust', 'G')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Brust links', '16')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Brust rechts', '17')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter', 'H')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter rechts', '18')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter links', '19')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Arme', 'I')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Arm rechts', '20')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Arm links', '21')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hände', 'J')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hand rechts', '22')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hand links', '23')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Bauch', '24')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hüften', '25')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Po', '26')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Rücken', '27')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Beine', 'K')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Oberschenkel', '28')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Unterschenkel', '29')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Füße', 'L')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nägel-Hände', 'M')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nägel-Füße', 'N')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Oberkörper', 'O')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Rücken', 'P')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter,', 'Q')")
            .ExecuteSQL("INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Ganzkörper', 'R')")

        End With

        Return (ret)
    End Function

End Class
