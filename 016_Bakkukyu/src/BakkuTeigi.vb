' Copies a fixed list of payroll, bonus, declaration, index, social-insurance and settings files
' between the data folder held in datateigi.Fname and the backup folder held in
' datateigi.Bakkudrv. bakkunyusen copies each file from the data folder to the backup folder, and
' yominyusen copies the same names back the other way, overwriting the data folder. Each path is
' built by appending a backslash and the file name to the folder value. Under On Error Resume
' Next, a copy that fails is skipped without notice and the next copy still runs, so a partial
' result is possible.
Option Strict Off
Option Explicit On
Imports System.IO

Module BakkuTeigi
	''' <summary>
	''' Makes the backup. Every copy is independent of the others, so their order does not matter. A
	''' file missing from the data folder simply has no new copy, and any older copy of it already
	''' in the backup folder stays as it was.
	''' </summary>
	Public Sub bakkunyusen()
		Dim ofile As String
		Dim bfile As String
		Dim ff As Integer

		'エラー処理
		On Error Resume Next

		'給与計算ソフトについて
		ofile = datateigi.Fname & "\kyushogo.zen"
		bfile = datateigi.Bakkudrv & "\kyushogo.zen"
		' Overwrite is True so that a repeated backup replaces the earlier copy. With False, the
		' second run would raise an error for every file, and Resume Next would hide it, leaving
		' the old copies in place.
		File.Copy(ofile, bfile, True)

		'月給与テーブルからバックアップ
		For ff = 1 To 12
			' Str gives a positive number a leading space, which LTrim removes. For example, ff =
			' 3 gives " 3", then "3", so the name is tukikyuyo.z3. The loop covers z1 to z12.
			ofile = datateigi.Fname & "\tukikyuyo.z" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\tukikyuyo.z" & LTrim(Str(ff))
			File.Copy(ofile, bfile, True)
		Next ff

		'個人給与テーブルからバックアップ
		ofile = datateigi.Fname & "\kojinkiso.zen"
		bfile = datateigi.Bakkudrv & "\kojinkiso.zen"
		File.Copy(ofile, bfile, True)

		'賞与からバックアップ
		For ff = 1 To 4
			' Covers shouyo.z1 to shouyo.z4.
			ofile = datateigi.Fname & "\shouyo.z" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\shouyo.z" & LTrim(Str(ff))
			File.Copy(ofile, bfile, True)
		Next ff

		'申告書用データについて
		ofile = datateigi.Fname & "\kyushogo.kyu"
		bfile = datateigi.Bakkudrv & "\kyushogo.kyu"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\kojinkiso.kyu"
		bfile = datateigi.Bakkudrv & "\kojinkiso.kyu"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\mynumdata1.kyu"
		bfile = datateigi.Bakkudrv & "\mynumdata1.kyu"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\mynumdata2.kyu"
		bfile = datateigi.Bakkudrv & "\mynumdata2.kyu"
		File.Copy(ofile, bfile, True)


		' Covers shouyo.k1 to shouyo.k8.
		For ff = 1 To 8
			ofile = datateigi.Fname & "\shouyo.k" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\shouyo.k" & LTrim(Str(ff))
			File.Copy(ofile, bfile, True)
		Next ff

		ofile = datateigi.Fname & "\kyuyo.tea"
		bfile = datateigi.Bakkudrv & "\kyuyo.tea"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\shouyo.tea"
		bfile = datateigi.Bakkudrv & "\shouyo.tea"
		File.Copy(ofile, bfile, True)

		' This loop starts at 0, unlike the .z loop, so it copies thirteen files, tukikyuyo.t0 to
		' tukikyuyo.t12.
		For ff = 0 To 12
			ofile = datateigi.Fname & "\tukikyuyo.t" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\tukikyuyo.t" & LTrim(Str(ff))
			File.Copy(ofile, bfile, True)
		Next ff

		ofile = datateigi.Fname & "\nentyousei.kyu"
		bfile = datateigi.Bakkudrv & "\nentyousei.kyu"
		File.Copy(ofile, bfile, True)

		'50音索引ファイルについて
		ofile = datateigi.Fname & "\kyuden.kam"
		bfile = datateigi.Bakkudrv & "\kyuden.kam"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\shoden.kam"
		bfile = datateigi.Bakkudrv & "\shoden.kam"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\siwake.kam"
		bfile = datateigi.Bakkudrv & "\siwake.kam"
		File.Copy(ofile, bfile, True)

		'社保データについて
		ofile = datateigi.Fname & "\shaho.kyu"
		bfile = datateigi.Bakkudrv & "\shaho.kyu"
		File.Copy(ofile, bfile, True)

		'賦課社保データについて
		ofile = datateigi.Fname & "\siwake.hoj"
		bfile = datateigi.Bakkudrv & "\siwake.hoj"
		File.Copy(ofile, bfile, True)

		ofile = datateigi.Fname & "\shouyo.mei"
		bfile = datateigi.Bakkudrv & "\shouyo.mei"
		File.Copy(ofile, bfile, True)

		'給与設定ファイルについて
		ofile = datateigi.Fname & "\kyusettei.kyu"
		bfile = datateigi.Bakkudrv & "\kyusettei.kyu"
		File.Copy(ofile, bfile, True)
	End Sub

	''' <summary>
	''' Restores from the backup. The arguments to File.Copy are reversed here, and existing data
	''' files are overwritten without asking. A name missing from the backup leaves the current data
	''' file untouched, because the error is skipped.
	''' </summary>
	Public Sub yominyusen()
		Dim ofile As String
		Dim bfile As String
		Dim ff As Integer

		'エラー処理
		On Error Resume Next

		'給与計算ソフトについて
		ofile = datateigi.Fname & "\kyushogo.zen"
		bfile = datateigi.Bakkudrv & "\kyushogo.zen"
		' The file list here matches bakkunyusen. A name added to only one of the two methods
		' would be backed up but never restored, or restored but never backed up.
		File.Copy(bfile, ofile, True)

		'月給与テーブルについて
		For ff = 1 To 12
			ofile = datateigi.Fname & "\tukikyuyo.z" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\tukikyuyo.z" & LTrim(Str(ff))
			File.Copy(bfile, ofile, True)
		Next ff

		'賞与について
		For ff = 1 To 4
			ofile = datateigi.Fname & "\shouyo.z" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\shouyo.z" & LTrim(Str(ff))
			File.Copy(bfile, ofile, True)
		Next ff

		ofile = datateigi.Fname & "\kojinkiso.zen"
		bfile = datateigi.Bakkudrv & "\kojinkiso.zen"
		File.Copy(bfile, ofile, True)

		'申告書用データについて
		ofile = datateigi.Fname & "\kyushogo.kyu"
		bfile = datateigi.Bakkudrv & "\kyushogo.kyu"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\kojinkiso.kyu"
		bfile = datateigi.Bakkudrv & "\kojinkiso.kyu"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\mynumdata1.kyu"
		bfile = datateigi.Bakkudrv & "\mynumdata1.kyu"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\mynumdata2.kyu"
		bfile = datateigi.Bakkudrv & "\mynumdata2.kyu"
		File.Copy(bfile, ofile, True)

		For ff = 1 To 8
			ofile = datateigi.Fname & "\shouyo.k" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\shouyo.k" & LTrim(Str(ff))
			File.Copy(bfile, ofile, True)
		Next ff

		ofile = datateigi.Fname & "\kyuyo.tea"
		bfile = datateigi.Bakkudrv & "\kyuyo.tea"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\shouyo.tea"
		bfile = datateigi.Bakkudrv & "\shouyo.tea"
		File.Copy(bfile, ofile, True)

		' Starts at 0 to match the backup loop, so t0 is restored as well.
		For ff = 0 To 12
			ofile = datateigi.Fname & "\tukikyuyo.t" & LTrim(Str(ff))
			bfile = datateigi.Bakkudrv & "\tukikyuyo.t" & LTrim(Str(ff))
			File.Copy(bfile, ofile, True)
		Next ff

		'年調用データについて
		ofile = datateigi.Fname & "\nentyousei.kyu"
		bfile = datateigi.Bakkudrv & "\nentyousei.kyu"
		File.Copy(bfile, ofile, True)

		'50音索引ファイルについて
		ofile = datateigi.Fname & "\kyuden.kam"
		bfile = datateigi.Bakkudrv & "\kyuden.kam"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\shoden.kam"
		bfile = datateigi.Bakkudrv & "\shoden.kam"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\siwake.kam"
		bfile = datateigi.Bakkudrv & "\siwake.kam"
		File.Copy(bfile, ofile, True)

		'社保データについて
		ofile = datateigi.Fname & "\shaho.kyu"
		bfile = datateigi.Bakkudrv & "\shaho.kyu"
		File.Copy(bfile, ofile, True)

		'賦課社保データについて
		ofile = datateigi.Fname & "\siwake.hoj"
		bfile = datateigi.Bakkudrv & "\siwake.hoj"
		File.Copy(bfile, ofile, True)

		ofile = datateigi.Fname & "\shouyo.mei"
		bfile = datateigi.Bakkudrv & "\shouyo.mei"
		File.Copy(bfile, ofile, True)

		'給与設定ファイルについて
		ofile = datateigi.Fname & "\kyusettei.kyu"
		bfile = datateigi.Bakkudrv & "\kyusettei.kyu"
		File.Copy(bfile, ofile, True)
	End Sub

	''' <summary>
	''' Ends the text backup (frmbakku Button6): closes every file number still open, so the files
	''' written into the backup folder are complete before focus returns to Button3.
	''' </summary>
	Public Sub kakikomi()
		' Called without arguments, FileClose closes every file number opened through FileOpen.
		FileClose()
	End Sub

End Module
