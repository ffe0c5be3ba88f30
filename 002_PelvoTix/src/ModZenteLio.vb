Module ModZenteLio

    Public Sub BSLoadCombo(ByRef cb As ComboBox, ByVal ptable As String, ByVal pcolumn As String, ByVal pcriteria As String, ByVal pClearContents As Boolean)
        'GLOBAL PROCEDURE TO LOAD UP ANY COMBO BOX
        'THIS PROC ALSO AVOIDS DUPLICATES BY COLLECTION KEYS

        Dim mySQL As String = ""
        Dim bcmd As OleDb.OleDbCommand
        Dim col As Microsoft.VisualBasic.Collection
        Dim rs As OleDb.OleDbDataReader
        Dim x As Integer
        Dim objNull As Object
        Dim sValue As String

        If Trim(pcriteria) = "" Then
            mySQL = "SELECT * FROM " & ptable & " ORDER BY " & pcolumn & " ASC"
        Else
            mySQL = "SELECT * FROM " & ptable & " WHERE " & pcriteria & " ORDER BY " & pcolumn & " ASC"
        End If

        col = New Microsoft.VisualBasic.Collection

        bcmd = New OleDb.OleDbCommand(mySQL, VIPCRM.cnn1)

        ' The connection is opened outside the Try, but the Finally closes it after every read
        ' attempt, including a failed one.
        VIPCRM.cnn1.Open()
        objNull = 0

        Try

            rs = bcmd.ExecuteReader

            Do While (rs.Read())

                sValue = Trim(VIPCRM.DBValueCheck(rs.Item(rs.GetOrdinal(pcolumn)).ToString))
                ' Collection keys compare without regard to case, so "Smith" and "SMITH" give one
                ' entry. The first one read is kept, and the ORDER BY decides which one that is.
                If Not col.Contains(sValue) Then
                    col.Add(sValue, sValue)
                End If

            Loop

            rs.Close()

        Catch ex As Exception

            VIPCRM.g_frmError.DBErrorMsg("Unable to load combo boxes using global procedure. Table: " & ptable & " Column: " & pcolumn & " Criteria: " & pcriteria, mySQL, ex)

        Finally

            VIPCRM.cnn1.Close()

        End Try

        ' Without clearing, the new values are appended to the existing items. Duplicates are
        ' removed only within this load.
        If pClearContents Then
            cb.Items.Clear()
        End If

        ' Collection indexes start at 1. Items are added in insertion order, which is the SQL sort
        ' order.
        For x = 1 To col.Count
            cb.Items.Add(col.Item(x))
        Next

    End Sub


    Public Structure BSComboType
        Public value As String
        Public disp As String
        Public Sub New(ByVal _value As String, ByVal _disp As String)
            value = _value
            disp = _disp
        End Sub

        ''' <summary>
        ''' The combo box shows disp, while value travels with the item.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return disp
        End Function

    End Structure


    Public Function FormatTel(ByVal intel As String) As String

        Dim telnum As String = Trim(intel)

        telnum = telnum.Replace(" ", "")
        telnum = telnum.Replace("-", "")
        telnum = telnum.Replace("(", "")
        telnum = telnum.Replace(")", "")

        Dim final As String = ""
        Dim dialing As String = ""
        Dim number As String = ""

        If telnum = "" Then
            Return intel
        End If

        If IsNumeric(telnum) Then 'Only do this if the telephone number is numeric

            If telnum.StartsWith("0") Or telnum.StartsWith("+") Then 'Only work on telnumbers starting with 0 or + (int dialing access code)

                ' The number is counted after spaces, dashes and brackets are stripped. The last 6
                ' digits are split off, so "(01234) 567-890" becomes "01234 567890" and
                ' "+441234567890" becomes "+441234 567890".
                If telnum.Length > 10 Then
                    dialing = telnum.Substring(0, telnum.Length - 6)
                    number = telnum.Substring(telnum.Length - 6, 6)
                    final = dialing & " " & number
                    Return final
                Else
                    ' When the number is not reformatted, the untouched input comes back with its
                    ' spaces and brackets.
                    Return intel
                End If

            Else
                Return intel
            End If

        Else
            Return intel
        End If

    End Function

    Public Function FormatDate(ByVal indate As String) As String

        Dim final As String = ""

        If Trim(indate) = "" Then
            final = Trim(indate)
            Return final
        End If

        If IsDate(indate) Then

            ' The month abbreviation follows the current culture, and so does the date parsing.
            final = Format(CDate(indate), "dd-MMM-yy")
            Return final

        Else

            Return ""

        End If

    End Function


    Public Function FormatDateAndTime(ByVal indate As String) As String

        Dim final As String = ""

        If Trim(indate) = "" Then
            final = Trim(indate)
            Return final
        End If

        If IsDate(indate) Then

            final = Format(CDate(indate), "dd-MMM-yy HH:mm:ss")
            Return final

        Else

            Return ""

        End If


    End Function


    Public Function FormatDouble(ByVal indouble As String, Optional ByVal decplaces As Integer = 2) As String

        Dim final As String = ""

        If Trim(indouble) = "" Then
            final = Trim(indouble)
            Return final
        End If

        If IsNumeric(indouble) Then

            'Construct the Format String
            Dim fs As String = ""
            ' For example, decplaces 2 gives "0.00", so "3.14159" becomes "3.14".
            fs = fs.PadLeft(decplaces, "0"c)
            fs = "0." & fs

            final = Format(CDbl(indouble), fs)
            Return final

        Else

            Return ""

        End If


    End Function

	Public Function FormatDateDDMMM(ByVal indate As String) As String

		Dim final As String = ""

		If Trim(indate) = "" Then
			final = Trim(indate)
			Return final
		End If

		If IsDate(indate) Then

			Dim sourcedated As DateTime = CDate(indate)
			' Year 2000 is a leap year, so 29 February is still a valid date when only day and
			' month are kept.
			Dim datedatetime As DateTime = New DateTime(2000, sourcedated.Month, sourcedated.Day)

			final = Format(datedatetime, "dd-MMM")
			Return final

		Else

			Return ""

        End If


    End Function


    Public Function InDate(ByVal datevalue As String, ByVal datefrom As String, ByVal dateto As String) As Boolean
        'Checks to see if date is between from and to dates
        'if no from or to values, the date is accepted

        Dim dateval As String = Trim(datevalue)
        Dim datefromval As String = Trim(datefrom)
        Dim datetoval As String = Trim(dateto)
        Dim d As DateTime
        Dim dfrom As DateTime = Nothing
        Dim dto As DateTime = Nothing

        'No from or to values
        If datefromval = "" And datetoval = "" Then
            Return True
        End If

        ' An empty value passes only when there are no bounds at all.
        If dateval = "" Then
            Return False
        End If

        'Check that date value is in range
        d = CDate(datevalue)
        ' Formatting without the time and parsing back drops the time of day, so comparisons count
        ' whole days.
        dateval = Format(d, "dd-MMM-yyyy")
        d = CDate(dateval)

        Dim intDateDif1 As Integer
        Dim intDateDif2 As Integer

        'Just check that value is on or after datefrom, no dateto
        If IsDate(datefromval) And Not IsDate(datetoval) Then

            dfrom = CDate(datefromval)
            datefromval = Format(dfrom, "dd-MMM-yyyy")
            dfrom = CDate(datefromval)

            ' From is inclusive, so a value on the same day gives 0 and is accepted.
            intDateDif1 = DateDiff(DateInterval.Day, dfrom, d)

            If intDateDif1 >= 0 Then
                Return True
            Else
                Return False
            End If

        End If

        'Just check that the value is on or before dateto, no datefrom
        If IsDate(datetoval) And Not IsDate(datefromval) Then

            dto = CDate(datetoval)
            datetoval = Format(dto, "dd-MMM-yyyy")
            dto = CDate(datetoval)

            intDateDif2 = DateDiff(DateInterval.Day, dto, d)

            ' To is inclusive, so a value on the same day gives 0 and is accepted.
            If intDateDif2 <= 0 Then
                Return True
            Else
                Return False
            End If

        End If


        If Not IsDate(datefromval) And Not IsDate(datetoval) Then
            Return True
        End If

        'Check that date is betwen from and to

        dfrom = CDate(datefromval)
        datefromval = Format(dfrom, "dd-MMM-yyyy")
        dfrom = CDate(datefromval)
        dto = CDate(datetoval)
        datetoval = Format(dto, "dd-MMM-yyyy")
        dto = CDate(datetoval)

        intDateDif1 = DateDiff(DateInterval.Day, dfrom, d)
        intDateDif2 = DateDiff(DateInterval.Day, dto, d)


        If intDateDif1 >= 0 And intDateDif2 <= 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function InNumber(ByVal numberValue As String, ByVal numberFrom As String, ByVal numberTo As String) As Boolean
        'Checks to see if number is between from and to
        'if no from or to values, the number is accepted

        Dim pnumberValue As String = Trim(numberValue)
        Dim pnumberFrom As String = Trim(numberFrom)
        Dim pnumberTo As String = Trim(numberTo)

        Dim valNumberValue As Double = 0
        Dim valNumberFrom As Double = 0
        Dim valNumberTo As Double = 0

        'No from or to values
        If pnumberFrom = "" And pnumberTo = "" Then
            Return True
        End If

        If pnumberValue = "" Then
            Return False
        End If

        If Not IsNumeric(pnumberValue) Then
            Return False
        End If

        'Check that number value is in range
        valNumberValue = CDbl(pnumberValue)

        'Just check that the number value is greater than or equal to number from
        If IsNumeric(pnumberFrom) And Not IsNumeric(pnumberTo) Then
            valNumberFrom = CDbl(pnumberFrom)
            If valNumberValue >= valNumberFrom Then
                Return True
            Else
                Return False
            End If
        End If

        'Just check that the number value is less than or equal to number to
        If IsNumeric(pnumberTo) And Not IsNumeric(pnumberFrom) Then
            valNumberTo = CDbl(pnumberTo)
            If valNumberValue <= valNumberTo Then
                Return True
            Else
                Return False
            End If
        End If

        If Not IsNumeric(pnumberFrom) And Not IsNumeric(pnumberTo) Then
            Return True
        End If

        'Check that number value is in number from and number to

        valNumberFrom = CDbl(pnumberFrom)
        valNumberTo = CDbl(pnumberTo)


        ' Both bounds are inclusive.
        If valNumberValue <= valNumberTo And valNumberValue >= valNumberFrom Then
            Return True
        Else
            Return False
        End If

    End Function

	Public Function TitleCase(ByVal strIn As String) As String
		'--------------------------------------------------------------
		'PURPOSE: Formats a proper-case string if TitleCase = True
		'--------------------------------------------------------------

		If strIn = "" Then Return ""
		' When the setting is off, the text comes back exactly as given.
		If My.Settings.TitleCase = False Then Return strIn

		Dim varTempArray As String()

		Dim strWord As String
		Dim strConcat As String

		'Split the text into words
		varTempArray = strIn.Split(" "c)

		'Start the return string
		strConcat = ""

		'Look at each word and replace the first letter with the ucase version
		'eg mcleod = McLeod
		For Each strWord In varTempArray
			' Only the letters named are raised. Any other letters keep their case, so "SMITH"
			' stays "SMITH".
			If IsNumeric(strWord) Then
				strConcat = strConcat & strWord & " "
			ElseIf strWord = "" Then
				' Empty words come from repeated spaces, so runs of spaces collapse to one.
				Continue For
			ElseIf strWord.Length > 2 AndAlso strWord.StartsWith("mc") Then
				'deals with 'Mc' at start of word
				strConcat = strConcat & String.Format("{0}{1}{2}{3} ", strWord(0).ToString().ToUpper(), strWord(1).ToString(), strWord(2).ToString().ToUpper, strWord.Substring(3))
			ElseIf strWord.Length > 2 AndAlso strWord(1) = "'" Then
				'deals with names like o'connor
				strConcat = strConcat & String.Format("{0}{1}{2}{3} ", strWord(0).ToString().ToUpper(), "'", strWord(2).ToString().ToUpper, strWord.Substring(3))
			ElseIf strWord.Length > 3 AndAlso strWord.StartsWith("mac") Then
				'deals with 'Mac' at start of word
				strConcat = strConcat & String.Format("{0}{1}{2}{3}{4} ", strWord(0).ToString().ToUpper(), strWord(1).ToString(), strWord(2).ToString(), strWord(3).ToString().ToUpper, strWord.Substring(4))
			Else
				'everything else
				strConcat = strConcat & String.Format("{0}{1} ", strWord(0).ToString().ToUpper(), strWord.Substring(1))
			End If

		Next

		' This removes the space added after the last word.
		Return Trim(strConcat)

	End Function


End Module
