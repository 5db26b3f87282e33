''' <summary>
''' Builds the field, condition and trailing clause for province, prefecture and county lookups and
''' passes them to area.search. Each level is filtered by the levels above it and is grouped and
''' sorted by its own column.
''' </summary>
Public Class BF_Area
	Private area As New _tortaRel.Area

	Public Function initProvince()
		Dim strField, strCondition, strOther As String
		strField = " province "
		strOther = " group by province order by province "

		Return area.search(strField, strCondition, strOther)
	End Function

	Public Function initPrefecture(ByVal province As String)
		Dim strField, strCondition, strOther As String
		strField = " prefecture "
		' Doubling single quotes keeps a name such as A'B inside the SQL literal, as A''B.
		strCondition = " where province = '" & Replace(province, "'", "''") & "'"
		strOther = " group by prefecture order by prefecture "

		Return area.search(strField, strCondition, strOther)
	End Function

	Public Function initCounty(ByVal province As String, ByVal prefecture As String)
		Dim strField, strCondition, strOther As String
		strField = " county "
		strCondition = " where  province = '" & Replace(province, "'", "''") & "' and prefecture = '" & Replace(prefecture, "'", "''") & "' "
		strOther = "group by county order by county"

		Return area.search(strField, strCondition, strOther)
	End Function


End Class
