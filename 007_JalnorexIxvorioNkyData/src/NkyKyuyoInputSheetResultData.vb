' Carries the data returned for the input sheet. Typed DataSets for detail, layout, item, master
' and header data are exposed through read/write properties. Index constants let callers address
' columns in title rows, display rows and the detail tables. Most fields start as new empty
' DataSets, so they can be read before anything is assigned; the title set, the two extra
' employee-info sets and the calculation result start as Nothing. FindDataset returns by class
' name the same objects the properties expose, and Dispose releases whatever the fields hold at
' that moment. ModifiedKanriIDList starts as an empty list for each instance and is not touched by
' Dispose.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 給与入力シート用  返却データクラス
''' </summary>
<ClassVersionAttribute("10.2.0")> _
Public Class NkyKyuyoInputSheetResultData
    Inherits Framework.Data.ResultData
    Implements IDisposable


    '表示行インデックス
    Public Const CONST_IDX_TITLE_JIMUSHOID As Integer = 0
    Public Const CONST_IDX_TITLE_NAIBUID As Integer = 1
    Public Const CONST_IDX_TITLE_KOUMOKULAYOUTID As Integer = 2
    Public Const CONST_IDX_TITLE_KOUMOKUKBN As Integer = 3
    Public Const CONST_IDX_TITLE_KOUMOKUID As Integer = 4
    Public Const CONST_IDX_TITLE_KOUMOKUNAME As Integer = 5
    Public Const CONST_IDX_TITLE_KOUMOKUZOKUSEICODE As Integer = 6
    Public Const CONST_IDX_TITLE_KINTAIINPUTKBN As Integer = 7
    Public Const CONST_IDX_TITLE_JIKANKBN As Integer = 8
    ''' <summary>
    ''' This is the last title-row index, so the title layout spans columns 0 through 9, ten in all.
    ''' Nothing in this class checks that a row actually has that many columns.
    ''' </summary>
    Public Const CONST_IDX_TITLE_KAGENKBN As Integer = 9

    ''' <summary>
    ''' Display-row layout: columns 0–17 are fixed single fields. Three blocks of 90 follow:
    ''' KOUMOKUSETTEICHI01–90 at 18–107, KOUMOKUKBN01–90 at 108–197 and KOUMOKUID01–90 at 198–287.
    ''' The flag at 288 ends the row, 289 columns in all. These are separate from the title-row
    ''' indexes above, even where the numbers match, such as 0 and 1.
    ''' </summary>
    Public Const CONST_IDX_JIMUSHOID As Integer = 0
    Public Const CONST_IDX_NAIBUID As Integer = 1
    Public Const CONST_IDX_KANRIID As Integer = 2
    Public Const CONST_IDX_MEISAIKANRIID As Integer = 3
    Public Const CONST_IDX_LOCKFLG As Integer = 4
    Public Const CONST_IDX_JIDOTAISHOGAIFLG As Integer = 5
    Public Const CONST_IDX_MEISAIJIGYOSHOCODE As Integer = 6
    Public Const CONST_IDX_MEISAIJIGYOSHONAME As Integer = 7
    Public Const CONST_IDX_JIGYOSHOCODE As Integer = 8
    Public Const CONST_IDX_JIGYOSHONAME As Integer = 9
    Public Const CONST_IDX_MEISAIBUKACODE As Integer = 10
    Public Const CONST_IDX_MEISAIBUKANAME As Integer = 11
    Public Const CONST_IDX_BUKACODE As Integer = 12
    Public Const CONST_IDX_BUKANAME As Integer = 13
    Public Const CONST_IDX_MEISAISHAINCODE As Integer = 14
    Public Const CONST_IDX_MEISAISHAINNAME As Integer = 15
    Public Const CONST_IDX_SHAINCODE As Integer = 16
    Public Const CONST_IDX_SHAINNAME As Integer = 17
    ''' <summary>
    ''' Item n (1–90) of this block sits at column 17 + n, so item 1 is at 18 and item 90 at 107.
    ''' The three item blocks share the same n, so one item's three columns are exactly 90 apart.
    ''' </summary>
    Public Const CONST_IDX_KOUMOKUSETTEICHI01 As Integer = 18
    Public Const CONST_IDX_KOUMOKUSETTEICHI02 As Integer = 19
    Public Const CONST_IDX_KOUMOKUSETTEICHI03 As Integer = 20
    Public Const CONST_IDX_KOUMOKUSETTEICHI04 As Integer = 21
    Public Const CONST_IDX_KOUMOKUSETTEICHI05 As Integer = 22
    Public Const CONST_IDX_KOUMOKUSETTEICHI06 As Integer = 23
    Public Const CONST_IDX_KOUMOKUSETTEICHI07 As Integer = 24
    Public Const CONST_IDX_KOUMOKUSETTEICHI08 As Integer = 25
    Public Const CONST_IDX_KOUMOKUSETTEICHI09 As Integer = 26
    Public Const CONST_IDX_KOUMOKUSETTEICHI10 As Integer = 27
    Public Const CONST_IDX_KOUMOKUSETTEICHI11 As Integer = 28
    Public Const CONST_IDX_KOUMOKUSETTEICHI12 As Integer = 29
    Public Const CONST_IDX_KOUMOKUSETTEICHI13 As Integer = 30
    Public Const CONST_IDX_KOUMOKUSETTEICHI14 As Integer = 31
    Public Const CONST_IDX_KOUMOKUSETTEICHI15 As Integer = 32
    Public Const CONST_IDX_KOUMOKUSETTEICHI16 As Integer = 33
    Public Const CONST_IDX_KOUMOKUSETTEICHI17 As Integer = 34
    Public Const CONST_IDX_KOUMOKUSETTEICHI18 As Integer = 35
    Public Const CONST_IDX_KOUMOKUSETTEICHI19 As Integer = 36
    Public Const CONST_IDX_KOUMOKUSETTEICHI20 As Integer = 37
    Public Const CONST_IDX_KOUMOKUSETTEICHI21 As Integer = 38
    Public Const CONST_IDX_KOUMOKUSETTEICHI22 As Integer = 39
    Public Const CONST_IDX_KOUMOKUSETTEICHI23 As Integer = 40
    Public Const CONST_IDX_KOUMOKUSETTEICHI24 As Integer = 41
    Public Const CONST_IDX_KOUMOKUSETTEICHI25 As Integer = 42
    Public Const CONST_IDX_KOUMOKUSETTEICHI26 As Integer = 43
    Public Const CONST_IDX_KOUMOKUSETTEICHI27 As Integer = 44
    Public Const CONST_IDX_KOUMOKUSETTEICHI28 As Integer = 45
    Public Const CONST_IDX_KOUMOKUSETTEICHI29 As Integer = 46
    Public Const CONST_IDX_KOUMOKUSETTEICHI30 As Integer = 47
    Public Const CONST_IDX_KOUMOKUSETTEICHI31 As Integer = 48
    Public Const CONST_IDX_KOUMOKUSETTEICHI32 As Integer = 49
    Public Const CONST_IDX_KOUMOKUSETTEICHI33 As Integer = 50
    Public Const CONST_IDX_KOUMOKUSETTEICHI34 As Integer = 51
    Public Const CONST_IDX_KOUMOKUSETTEICHI35 As Integer = 52
    Public Const CONST_IDX_KOUMOKUSETTEICHI36 As Integer = 53
    Public Const CONST_IDX_KOUMOKUSETTEICHI37 As Integer = 54
    Public Const CONST_IDX_KOUMOKUSETTEICHI38 As Integer = 55
    Public Const CONST_IDX_KOUMOKUSETTEICHI39 As Integer = 56
    Public Const CONST_IDX_KOUMOKUSETTEICHI40 As Integer = 57
    Public Const CONST_IDX_KOUMOKUSETTEICHI41 As Integer = 58
    Public Const CONST_IDX_KOUMOKUSETTEICHI42 As Integer = 59
    Public Const CONST_IDX_KOUMOKUSETTEICHI43 As Integer = 60
    Public Const CONST_IDX_KOUMOKUSETTEICHI44 As Integer = 61
    Public Const CONST_IDX_KOUMOKUSETTEICHI45 As Integer = 62
    Public Const CONST_IDX_KOUMOKUSETTEICHI46 As Integer = 63
    Public Const CONST_IDX_KOUMOKUSETTEICHI47 As Integer = 64
    Public Const CONST_IDX_KOUMOKUSETTEICHI48 As Integer = 65
    Public Const CONST_IDX_KOUMOKUSETTEICHI49 As Integer = 66
    Public Const CONST_IDX_KOUMOKUSETTEICHI50 As Integer = 67
    Public Const CONST_IDX_KOUMOKUSETTEICHI51 As Integer = 68
    Public Const CONST_IDX_KOUMOKUSETTEICHI52 As Integer = 69
    Public Const CONST_IDX_KOUMOKUSETTEICHI53 As Integer = 70
    Public Const CONST_IDX_KOUMOKUSETTEICHI54 As Integer = 71
    Public Const CONST_IDX_KOUMOKUSETTEICHI55 As Integer = 72
    Public Const CONST_IDX_KOUMOKUSETTEICHI56 As Integer = 73
    Public Const CONST_IDX_KOUMOKUSETTEICHI57 As Integer = 74
    Public Const CONST_IDX_KOUMOKUSETTEICHI58 As Integer = 75
    Public Const CONST_IDX_KOUMOKUSETTEICHI59 As Integer = 76
    Public Const CONST_IDX_KOUMOKUSETTEICHI60 As Integer = 77
    Public Const CONST_IDX_KOUMOKUSETTEICHI61 As Integer = 78
    Public Const CONST_IDX_KOUMOKUSETTEICHI62 As Integer = 79
    Public Const CONST_IDX_KOUMOKUSETTEICHI63 As Integer = 80
    Public Const CONST_IDX_KOUMOKUSETTEICHI64 As Integer = 81
    Public Const CONST_IDX_KOUMOKUSETTEICHI65 As Integer = 82
    Public Const CONST_IDX_KOUMOKUSETTEICHI66 As Integer = 83
    Public Const CONST_IDX_KOUMOKUSETTEICHI67 As Integer = 84
    Public Const CONST_IDX_KOUMOKUSETTEICHI68 As Integer = 85
    Public Const CONST_IDX_KOUMOKUSETTEICHI69 As Integer = 86
    Public Const CONST_IDX_KOUMOKUSETTEICHI70 As Integer = 87
    Public Const CONST_IDX_KOUMOKUSETTEICHI71 As Integer = 88
    Public Const CONST_IDX_KOUMOKUSETTEICHI72 As Integer = 89
    Public Const CONST_IDX_KOUMOKUSETTEICHI73 As Integer = 90
    Public Const CONST_IDX_KOUMOKUSETTEICHI74 As Integer = 91
    Public Const CONST_IDX_KOUMOKUSETTEICHI75 As Integer = 92
    Public Const CONST_IDX_KOUMOKUSETTEICHI76 As Integer = 93
    Public Const CONST_IDX_KOUMOKUSETTEICHI77 As Integer = 94
    Public Const CONST_IDX_KOUMOKUSETTEICHI78 As Integer = 95
    Public Const CONST_IDX_KOUMOKUSETTEICHI79 As Integer = 96
    Public Const CONST_IDX_KOUMOKUSETTEICHI80 As Integer = 97
    Public Const CONST_IDX_KOUMOKUSETTEICHI81 As Integer = 98
    Public Const CONST_IDX_KOUMOKUSETTEICHI82 As Integer = 99
    Public Const CONST_IDX_KOUMOKUSETTEICHI83 As Integer = 100
    Public Const CONST_IDX_KOUMOKUSETTEICHI84 As Integer = 101
    Public Const CONST_IDX_KOUMOKUSETTEICHI85 As Integer = 102
    Public Const CONST_IDX_KOUMOKUSETTEICHI86 As Integer = 103
    Public Const CONST_IDX_KOUMOKUSETTEICHI87 As Integer = 104
    Public Const CONST_IDX_KOUMOKUSETTEICHI88 As Integer = 105
    Public Const CONST_IDX_KOUMOKUSETTEICHI89 As Integer = 106
    Public Const CONST_IDX_KOUMOKUSETTEICHI90 As Integer = 107
    ''' <summary>
    ''' Item n of this block sits at 107 + n. Item 5 is at 112, which is 22 + 90: the
    ''' KOUMOKUSETTEICHI05 column moved forward by one block.
    ''' </summary>
    Public Const CONST_IDX_KOUMOKUKBN01 As Integer = 108
    Public Const CONST_IDX_KOUMOKUKBN02 As Integer = 109
    Public Const CONST_IDX_KOUMOKUKBN03 As Integer = 110
    Public Const CONST_IDX_KOUMOKUKBN04 As Integer = 111
    Public Const CONST_IDX_KOUMOKUKBN05 As Integer = 112
    Public Const CONST_IDX_KOUMOKUKBN06 As Integer = 113
    Public Const CONST_IDX_KOUMOKUKBN07 As Integer = 114
    Public Const CONST_IDX_KOUMOKUKBN08 As Integer = 115
    Public Const CONST_IDX_KOUMOKUKBN09 As Integer = 116
    Public Const CONST_IDX_KOUMOKUKBN10 As Integer = 117
    Public Const CONST_IDX_KOUMOKUKBN11 As Integer = 118
    Public Const CONST_IDX_KOUMOKUKBN12 As Integer = 119
    Public Const CONST_IDX_KOUMOKUKBN13 As Integer = 120
    Public Const CONST_IDX_KOUMOKUKBN14 As Integer = 121
    Public Const CONST_IDX_KOUMOKUKBN15 As Integer = 122
    Public Const CONST_IDX_KOUMOKUKBN16 As Integer = 123
    Public Const CONST_IDX_KOUMOKUKBN17 As Integer = 124
    Public Const CONST_IDX_KOUMOKUKBN18 As Integer = 125
    Public Const CONST_IDX_KOUMOKUKBN19 As Integer = 126
    Public Const CONST_IDX_KOUMOKUKBN20 As Integer = 127
    Public Const CONST_IDX_KOUMOKUKBN21 As Integer = 128
    Public Const CONST_IDX_KOUMOKUKBN22 As Integer = 129
    Public Const CONST_IDX_KOUMOKUKBN23 As Integer = 130
    Public Const CONST_IDX_KOUMOKUKBN24 As Integer = 131
    Public Const CONST_IDX_KOUMOKUKBN25 As Integer = 132
    Public Const CONST_IDX_KOUMOKUKBN26 As Integer = 133
    Public Const CONST_IDX_KOUMOKUKBN27 As Integer = 134
    Public Const CONST_IDX_KOUMOKUKBN28 As Integer = 135
    Public Const CONST_IDX_KOUMOKUKBN29 As Integer = 136
    Public Const CONST_IDX_KOUMOKUKBN30 As Integer = 137
    Public Const CONST_IDX_KOUMOKUKBN31 As Integer = 138
    Public Const CONST_IDX_KOUMOKUKBN32 As Integer = 139
    Public Const CONST_IDX_KOUMOKUKBN33 As Integer = 140
    Public Const CONST_IDX_KOUMOKUKBN34 As Integer = 141
    Public Const CONST_IDX_KOUMOKUKBN35 As Integer = 142
    Public Const CONST_IDX_KOUMOKUKBN36 As Integer = 143
    Public Const CONST_IDX_KOUMOKUKBN37 As Integer = 144
    Public Const CONST_IDX_KOUMOKUKBN38 As Integer = 145
    Public Const CONST_IDX_KOUMOKUKBN39 As Integer = 146
    Public Const CONST_IDX_KOUMOKUKBN40 As Integer = 147
    Public Const CONST_IDX_KOUMOKUKBN41 As Integer = 148
    Public Const CONST_IDX_KOUMOKUKBN42 As Integer = 149
    Public Const CONST_IDX_KOUMOKUKBN43 As Integer = 150
    Public Const CONST_IDX_KOUMOKUKBN44 As Integer = 151
    Public Const CONST_IDX_KOUMOKUKBN45 As Integer = 152
    Public Const CONST_IDX_KOUMOKUKBN46 As Integer = 153
    Public Const CONST_IDX_KOUMOKUKBN47 As Integer = 154
    Public Const CONST_IDX_KOUMOKUKBN48 As Integer = 155
    Public Const CONST_IDX_KOUMOKUKBN49 As Integer = 156
    Public Const CONST_IDX_KOUMOKUKBN50 As Integer = 157
    Public Const CONST_IDX_KOUMOKUKBN51 As Integer = 158
    Public Const CONST_IDX_KOUMOKUKBN52 As Integer = 159
    Public Const CONST_IDX_KOUMOKUKBN53 As Integer = 160
    Public Const CONST_IDX_KOUMOKUKBN54 As Integer = 161
    Public Const CONST_IDX_KOUMOKUKBN55 As Integer = 162
    Public Const CONST_IDX_KOUMOKUKBN56 As Integer = 163
    Public Const CONST_IDX_KOUMOKUKBN57 As Integer = 164
    Public Const CONST_IDX_KOUMOKUKBN58 As Integer = 165
    Public Const CONST_IDX_KOUMOKUKBN59 As Integer = 166
    Public Const CONST_IDX_KOUMOKUKBN60 As Integer = 167
    Public Const CONST_IDX_KOUMOKUKBN61 As Integer = 168
    Public Const CONST_IDX_KOUMOKUKBN62 As Integer = 169
    Public Const CONST_IDX_KOUMOKUKBN63 As Integer = 170
    Public Const CONST_IDX_KOUMOKUKBN64 As Integer = 171
    Public Const CONST_IDX_KOUMOKUKBN65 As Integer = 172
    Public Const CONST_IDX_KOUMOKUKBN66 As Integer = 173
    Public Const CONST_IDX_KOUMOKUKBN67 As Integer = 174
    Public Const CONST_IDX_KOUMOKUKBN68 As Integer = 175
    Public Const CONST_IDX_KOUMOKUKBN69 As Integer = 176
    Public Const CONST_IDX_KOUMOKUKBN70 As Integer = 177
    Public Const CONST_IDX_KOUMOKUKBN71 As Integer = 178
    Public Const CONST_IDX_KOUMOKUKBN72 As Integer = 179
    Public Const CONST_IDX_KOUMOKUKBN73 As Integer = 180
    Public Const CONST_IDX_KOUMOKUKBN74 As Integer = 181
    Public Const CONST_IDX_KOUMOKUKBN75 As Integer = 182
    Public Const CONST_IDX_KOUMOKUKBN76 As Integer = 183
    Public Const CONST_IDX_KOUMOKUKBN77 As Integer = 184
    Public Const CONST_IDX_KOUMOKUKBN78 As Integer = 185
    Public Const CONST_IDX_KOUMOKUKBN79 As Integer = 186
    Public Const CONST_IDX_KOUMOKUKBN80 As Integer = 187
    Public Const CONST_IDX_KOUMOKUKBN81 As Integer = 188
    Public Const CONST_IDX_KOUMOKUKBN82 As Integer = 189
    Public Const CONST_IDX_KOUMOKUKBN83 As Integer = 190
    Public Const CONST_IDX_KOUMOKUKBN84 As Integer = 191
    Public Const CONST_IDX_KOUMOKUKBN85 As Integer = 192
    Public Const CONST_IDX_KOUMOKUKBN86 As Integer = 193
    Public Const CONST_IDX_KOUMOKUKBN87 As Integer = 194
    Public Const CONST_IDX_KOUMOKUKBN88 As Integer = 195
    Public Const CONST_IDX_KOUMOKUKBN89 As Integer = 196
    Public Const CONST_IDX_KOUMOKUKBN90 As Integer = 197
    ''' <summary>
    ''' Item n of this block sits at 197 + n, so item 5 is at 202, which is 112 + 90. A loop over
    ''' items can get all three columns as CONST_IDX_KOUMOKUSETTEICHI01 + (n - 1) plus 0, 90 or 180.
    ''' That works only while every block keeps exactly 90 contiguous entries.
    ''' </summary>
    Public Const CONST_IDX_KOUMOKUID01 As Integer = 198
    Public Const CONST_IDX_KOUMOKUID02 As Integer = 199
    Public Const CONST_IDX_KOUMOKUID03 As Integer = 200
    Public Const CONST_IDX_KOUMOKUID04 As Integer = 201
    Public Const CONST_IDX_KOUMOKUID05 As Integer = 202
    Public Const CONST_IDX_KOUMOKUID06 As Integer = 203
    Public Const CONST_IDX_KOUMOKUID07 As Integer = 204
    Public Const CONST_IDX_KOUMOKUID08 As Integer = 205
    Public Const CONST_IDX_KOUMOKUID09 As Integer = 206
    Public Const CONST_IDX_KOUMOKUID10 As Integer = 207
    Public Const CONST_IDX_KOUMOKUID11 As Integer = 208
    Public Const CONST_IDX_KOUMOKUID12 As Integer = 209
    Public Const CONST_IDX_KOUMOKUID13 As Integer = 210
    Public Const CONST_IDX_KOUMOKUID14 As Integer = 211
    Public Const CONST_IDX_KOUMOKUID15 As Integer = 212
    Public Const CONST_IDX_KOUMOKUID16 As Integer = 213
    Public Const CONST_IDX_KOUMOKUID17 As Integer = 214
    Public Const CONST_IDX_KOUMOKUID18 As Integer = 215
    Public Const CONST_IDX_KOUMOKUID19 As Integer = 216
    Public Const CONST_IDX_KOUMOKUID20 As Integer = 217
    Public Const CONST_IDX_KOUMOKUID21 As Integer = 218
    Public Const CONST_IDX_KOUMOKUID22 As Integer = 219
    Public Const CONST_IDX_KOUMOKUID23 As Integer = 220
    Public Const CONST_IDX_KOUMOKUID24 As Integer = 221
    Public Const CONST_IDX_KOUMOKUID25 As Integer = 222
    Public Const CONST_IDX_KOUMOKUID26 As Integer = 223
    Public Const CONST_IDX_KOUMOKUID27 As Integer = 224
    Public Const CONST_IDX_KOUMOKUID28 As Integer = 225
    Public Const CONST_IDX_KOUMOKUID29 As Integer = 226
    Public Const CONST_IDX_KOUMOKUID30 As Integer = 227
    Public Const CONST_IDX_KOUMOKUID31 As Integer = 228
    Public Const CONST_IDX_KOUMOKUID32 As Integer = 229
    Public Const CONST_IDX_KOUMOKUID33 As Integer = 230
    Public Const CONST_IDX_KOUMOKUID34 As Integer = 231
    Public Const CONST_IDX_KOUMOKUID35 As Integer = 232
    Public Const CONST_IDX_KOUMOKUID36 As Integer = 233
    Public Const CONST_IDX_KOUMOKUID37 As Integer = 234
    Public Const CONST_IDX_KOUMOKUID38 As Integer = 235
    Public Const CONST_IDX_KOUMOKUID39 As Integer = 236
    Public Const CONST_IDX_KOUMOKUID40 As Integer = 237
    Public Const CONST_IDX_KOUMOKUID41 As Integer = 238
    Public Const CONST_IDX_KOUMOKUID42 As Integer = 239
    Public Const CONST_IDX_KOUMOKUID43 As Integer = 240
    Public Const CONST_IDX_KOUMOKUID44 As Integer = 241
    Public Const CONST_IDX_KOUMOKUID45 As Integer = 242
    Public Const CONST_IDX_KOUMOKUID46 As Integer = 243
    Public Const CONST_IDX_KOUMOKUID47 As Integer = 244
    Public Const CONST_IDX_KOUMOKUID48 As Integer = 245
    Public Const CONST_IDX_KOUMOKUID49 As Integer = 246
    Public Const CONST_IDX_KOUMOKUID50 As Integer = 247
    Public Const CONST_IDX_KOUMOKUID51 As Integer = 248
    Public Const CONST_IDX_KOUMOKUID52 As Integer = 249
    Public Const CONST_IDX_KOUMOKUID53 As Integer = 250
    Public Const CONST_IDX_KOUMOKUID54 As Integer = 251
    Public Const CONST_IDX_KOUMOKUID55 As Integer = 252
    Public Const CONST_IDX_KOUMOKUID56 As Integer = 253
    Public Const CONST_IDX_KOUMOKUID57 As Integer = 254
    Public Const CONST_IDX_KOUMOKUID58 As Integer = 255
    Public Const CONST_IDX_KOUMOKUID59 As Integer = 256
    Public Const CONST_IDX_KOUMOKUID60 As Integer = 257
    Public Const CONST_IDX_KOUMOKUID61 As Integer = 258
    Public Const CONST_IDX_KOUMOKUID62 As Integer = 259
    Public Const CONST_IDX_KOUMOKUID63 As Integer = 260
    Public Const CONST_IDX_KOUMOKUID64 As Integer = 261
    Public Const CONST_IDX_KOUMOKUID65 As Integer = 262
    Public Const CONST_IDX_KOUMOKUID66 As Integer = 263
    Public Const CONST_IDX_KOUMOKUID67 As Integer = 264
    Public Const CONST_IDX_KOUMOKUID68 As Integer = 265
    Public Const CONST_IDX_KOUMOKUID69 As Integer = 266
    Public Const CONST_IDX_KOUMOKUID70 As Integer = 267
    Public Const CONST_IDX_KOUMOKUID71 As Integer = 268
    Public Const CONST_IDX_KOUMOKUID72 As Integer = 269
    Public Const CONST_IDX_KOUMOKUID73 As Integer = 270
    Public Const CONST_IDX_KOUMOKUID74 As Integer = 271
    Public Const CONST_IDX_KOUMOKUID75 As Integer = 272
    Public Const CONST_IDX_KOUMOKUID76 As Integer = 273
    Public Const CONST_IDX_KOUMOKUID77 As Integer = 274
    Public Const CONST_IDX_KOUMOKUID78 As Integer = 275
    Public Const CONST_IDX_KOUMOKUID79 As Integer = 276
    Public Const CONST_IDX_KOUMOKUID80 As Integer = 277
    Public Const CONST_IDX_KOUMOKUID81 As Integer = 278
    Public Const CONST_IDX_KOUMOKUID82 As Integer = 279
    Public Const CONST_IDX_KOUMOKUID83 As Integer = 280
    Public Const CONST_IDX_KOUMOKUID84 As Integer = 281
    Public Const CONST_IDX_KOUMOKUID85 As Integer = 282
    Public Const CONST_IDX_KOUMOKUID86 As Integer = 283
    Public Const CONST_IDX_KOUMOKUID87 As Integer = 284
    Public Const CONST_IDX_KOUMOKUID88 As Integer = 285
    Public Const CONST_IDX_KOUMOKUID89 As Integer = 286
    Public Const CONST_IDX_KOUMOKUID90 As Integer = 287
    ''' <summary>
    ''' This index directly follows the last KOUMOKUID column (287). A 91st entry in any item block
    ''' would shift every later index and collide with this one, so this value must move whenever a
    ''' block grows.
    ''' </summary>
    Public Const CONST_IDX_UMUFLG As Integer = 288

    '給与明細data用
    Public Const CONST_IDX_KYUYOMEISAI_0 As Integer = 0
    ''' <summary>
    ''' Each index in this group equals its suffix, 0 to 43, so a table addressed with them needs at
    ''' least 44 columns. Every group from here down restarts at 0, so constants from different
    ''' groups are not interchangeable even when their values are equal.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAI_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAI_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAI_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAI_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAI_5 As Integer = 5
    Public Const CONST_IDX_KYUYOMEISAI_6 As Integer = 6
    Public Const CONST_IDX_KYUYOMEISAI_7 As Integer = 7
    Public Const CONST_IDX_KYUYOMEISAI_8 As Integer = 8
    Public Const CONST_IDX_KYUYOMEISAI_9 As Integer = 9
    Public Const CONST_IDX_KYUYOMEISAI_10 As Integer = 10
    Public Const CONST_IDX_KYUYOMEISAI_11 As Integer = 11
    Public Const CONST_IDX_KYUYOMEISAI_12 As Integer = 12
    Public Const CONST_IDX_KYUYOMEISAI_13 As Integer = 13
    Public Const CONST_IDX_KYUYOMEISAI_14 As Integer = 14
    Public Const CONST_IDX_KYUYOMEISAI_15 As Integer = 15
    Public Const CONST_IDX_KYUYOMEISAI_16 As Integer = 16
    Public Const CONST_IDX_KYUYOMEISAI_17 As Integer = 17
    Public Const CONST_IDX_KYUYOMEISAI_18 As Integer = 18
    Public Const CONST_IDX_KYUYOMEISAI_19 As Integer = 19
    Public Const CONST_IDX_KYUYOMEISAI_20 As Integer = 20
    Public Const CONST_IDX_KYUYOMEISAI_21 As Integer = 21
    Public Const CONST_IDX_KYUYOMEISAI_22 As Integer = 22
    Public Const CONST_IDX_KYUYOMEISAI_23 As Integer = 23
    Public Const CONST_IDX_KYUYOMEISAI_24 As Integer = 24
    Public Const CONST_IDX_KYUYOMEISAI_25 As Integer = 25
    Public Const CONST_IDX_KYUYOMEISAI_26 As Integer = 26
    Public Const CONST_IDX_KYUYOMEISAI_27 As Integer = 27
    Public Const CONST_IDX_KYUYOMEISAI_28 As Integer = 28
    Public Const CONST_IDX_KYUYOMEISAI_29 As Integer = 29
    Public Const CONST_IDX_KYUYOMEISAI_30 As Integer = 30
    Public Const CONST_IDX_KYUYOMEISAI_31 As Integer = 31
    Public Const CONST_IDX_KYUYOMEISAI_32 As Integer = 32
    Public Const CONST_IDX_KYUYOMEISAI_33 As Integer = 33
    Public Const CONST_IDX_KYUYOMEISAI_34 As Integer = 34
    Public Const CONST_IDX_KYUYOMEISAI_35 As Integer = 35
    Public Const CONST_IDX_KYUYOMEISAI_36 As Integer = 36
    Public Const CONST_IDX_KYUYOMEISAI_37 As Integer = 37
    Public Const CONST_IDX_KYUYOMEISAI_38 As Integer = 38
    Public Const CONST_IDX_KYUYOMEISAI_39 As Integer = 39
    Public Const CONST_IDX_KYUYOMEISAI_40 As Integer = 40
    Public Const CONST_IDX_KYUYOMEISAI_41 As Integer = 41
    Public Const CONST_IDX_KYUYOMEISAI_42 As Integer = 42
    ''' <summary>
    ''' This is the highest index in the 44-column group; any column added after it must take 44.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAI_43 As Integer = 43

    '給与明細勤怠data用
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_0 As Integer = 0
    ''' <summary>
    ''' This group covers columns 0–7, so a table read with it needs at least eight columns.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_5 As Integer = 5
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_6 As Integer = 6
    Public Const CONST_IDX_KYUYOMEISAIKINTAI_7 As Integer = 7


    '給与明細有休data用
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_0 As Integer = 0
    ''' <summary>
    ''' This group runs 0–11, twelve columns, the widest of the smaller groups below the 44-column
    ''' one.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_5 As Integer = 5
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_6 As Integer = 6
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_7 As Integer = 7
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_8 As Integer = 8
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_9 As Integer = 9
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_10 As Integer = 10
    Public Const CONST_IDX_KYUYOMEISAIYUUKYU_11 As Integer = 11

    '給与明細単価data用
    Public Const CONST_IDX_KYUYOMEISAITANKA_0 As Integer = 0
    ''' <summary>
    ''' This group covers columns 0–9, ten in all.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAITANKA_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAITANKA_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAITANKA_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAITANKA_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAITANKA_5 As Integer = 5
    Public Const CONST_IDX_KYUYOMEISAITANKA_6 As Integer = 6
    Public Const CONST_IDX_KYUYOMEISAITANKA_7 As Integer = 7
    Public Const CONST_IDX_KYUYOMEISAITANKA_8 As Integer = 8
    Public Const CONST_IDX_KYUYOMEISAITANKA_9 As Integer = 9

    '給与明細　支給計data用
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_0 As Integer = 0
    ''' <summary>
    ''' Like the group above, this one covers ten columns, 0 to 9.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_5 As Integer = 5
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_6 As Integer = 6
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_7 As Integer = 7
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_8 As Integer = 8
    Public Const CONST_IDX_KYUYOMEISAISHIKYU_9 As Integer = 9


    '給与明細控除data用
    Public Const CONST_IDX_KYUYOMEISAIKOJO_0 As Integer = 0
    ''' <summary>
    ''' Like the KINTAI group, this group covers eight columns, 0–7.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAIKOJO_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAIKOJO_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAIKOJO_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAIKOJO_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAIKOJO_5 As Integer = 5
    Public Const CONST_IDX_KYUYOMEISAIKOJO_6 As Integer = 6
    Public Const CONST_IDX_KYUYOMEISAIKOJO_7 As Integer = 7

    '給与明細その他data用
    Public Const CONST_IDX_KYUYOMEISAISONOTA_0 As Integer = 0
    ''' <summary>
    ''' This is the smallest group, six columns, 0 to 5.
    ''' </summary>
    Public Const CONST_IDX_KYUYOMEISAISONOTA_1 As Integer = 1
    Public Const CONST_IDX_KYUYOMEISAISONOTA_2 As Integer = 2
    Public Const CONST_IDX_KYUYOMEISAISONOTA_3 As Integer = 3
    Public Const CONST_IDX_KYUYOMEISAISONOTA_4 As Integer = 4
    Public Const CONST_IDX_KYUYOMEISAISONOTA_5 As Integer = 5


#Region " メンバー "

    '給与明細
    Private nkyKyuyoMeisai As New NkyKyuyoMeisaiData
    '給与明細勤怠
    Private nkyKyuyoMeisaiKintai As New NkyKyuyoMeisaiKintaiData
    '給与明細支給
    Private nkyKyuyoMeisaiShikyu As New NkyKyuyoMeisaiShikyuData
    '給与明細控除
    Private nkyKyuyoMeisaiKojo As New NkyKyuyoMeisaiKojoData
    '給与明細単価
    Private nkyKyuyoMeisaiTanka As New NkyKyuyoMeisaiTankaData
    '給与明細その他
    Private nkyKyuyoMeisaiSonota As New NkyKyuyoMeisaiSonotaData
    '給与項目レイアウト用
    Private nkyKyuyoLayout As New NkyKyuyoLayoutData
    '給与項目勤怠
    Private nkyKyuyoKintai As New NkyKyuyoKintaiData
    '給与項目有休
    Private nkyKyuyoYuukyu As New NkyKyuyoYuukyuData
    '給与項目支給
    Private nkyKyuyoShikyu As New NkyKyuyoShikyuData
    '給与項目控除
    Private nkyKyuyoKojo As New NkyKyuyoKojoData
    '給与項目単価
    Private nkyKyuyoTanka As New NkyKyuyoTankaData
    '給与項目その他
    Private nkyKyuyoSonota As New NkyKyuyoSonotaData

    '基本情報
    Private nkyBasicInfo As New NkyBasicInfoData
    '雇用区分
    Private nkyKoyouKbn As New NkyKoyouKbnData
    '役職
    Private nkyYakushoku As New NkyYakushokuData
    '事業所
    Private nkyJigyosho As New NkyJigyoshoData
    '部課
    Private nkyBuka As New NkyBukaData
    '支給日
    Private nkyKyuyoShikyubi As New NkyKyuyoShikyubiData
    '社員情報
    Private nkyShainInfo As New NkyShainInfoData

    '率情報
    Private nkyRyoristu As New DataSet

    'タイトル行用
    Private nkyTitle As DataSet
    '給与入力シート・ヘッダ情報
    Private nkyInputSheet As New DataSet

    ''' <summary>
    ''' This field has no initializer, unlike most above, so it and m_NyushaMaeShainInfo stay
    ''' Nothing until their setters run. Dispose never touches either field, so this class does not
    ''' release objects assigned to them.
    ''' </summary>
    Private m_TashokuShainInfo As NkyTashokuShainInfoData
    'NKY社員情報(入社前)用
    Private m_NyushaMaeShainInfo As NkyNyushaMaeShainInfoData

    'アマノレイアウト情報
    Private m_AmanoLayoutInfo As New DataSet

    'CSV読込時用  列数(データが無くても最大の列数を保持しておく))
    Private m_MaxCsvColumn As Integer = 0

#End Region


    ''' <summary>
    ''' 該当のデータセットを外部から参照するためのFind関数
    ''' </summary>
    ''' <param name="TypeDataSetId">データセットID</param>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Matches against GetType(...).Name, the bare class name without its namespace, so callers
        ' pass strings such as "NkyBukaData". Twenty names are recognised. Any other string
        ' matches no Case, no Return runs, and the function gives Nothing, the default for a
        ' reference return. The DataSet-typed members and the two extra employee-info sets cannot
        ' be reached through this function.
        Select Case TypeDataSetId
            ' Returns the field itself, not a copy. Rows a caller adds through this reference are
            ' visible through the NkyKyuyoMeisaiData property and are disposed along with this
            ' instance.
            Case GetType(NkyKyuyoMeisaiData).Name
                Return nkyKyuyoMeisai
            Case GetType(NkyKyuyoMeisaiKintaiData).Name
                Return nkyKyuyoMeisaiKintai
            Case GetType(NkyKyuyoMeisaiShikyuData).Name
                Return nkyKyuyoMeisaiShikyu
            Case GetType(NkyKyuyoMeisaiKojoData).Name
                Return nkyKyuyoMeisaiKojo
            Case GetType(NkyKyuyoMeisaiTankaData).Name
                Return nkyKyuyoMeisaiTanka
            Case GetType(NkyKyuyoMeisaiSonotaData).Name
                Return nkyKyuyoMeisaiSonota
            ' The cases from here to NkyKyuyoSonotaData resolve the item and layout sets. Each
            ' name is distinct, so the order of cases does not affect which object is returned.
            Case GetType(NkyKyuyoLayoutData).Name
                Return nkyKyuyoLayout
            Case GetType(NkyKyuyoKintaiData).Name
                Return nkyKyuyoKintai
            Case GetType(NkyKyuyoYuukyuData).Name
                Return nkyKyuyoYuukyu
            Case GetType(NkyKyuyoShikyuData).Name
                Return nkyKyuyoShikyu
            Case GetType(NkyKyuyoKojoData).Name
                Return nkyKyuyoKojo
            Case GetType(NkyKyuyoTankaData).Name
                Return nkyKyuyoTanka
            Case GetType(NkyKyuyoSonotaData).Name
                Return nkyKyuyoSonota
            ' The cases from here down resolve the master sets. The lookup reads the field at call
            ' time, so after a property setter replaces a field, this returns the new object.
            Case GetType(NkyBasicInfoData).Name
                Return nkyBasicInfo
            Case GetType(NkyKoyouKbnData).Name
                Return nkyKoyouKbn
            Case GetType(NkyYakushokuData).Name
                Return nkyYakushoku
            Case GetType(NkyJigyoshoData).Name
                Return nkyJigyosho
            Case GetType(NkyBukaData).Name
                Return nkyBuka
            Case GetType(NkyKyuyoShikyubiData).Name
                Return nkyKyuyoShikyubi
            ' This is the last recognised name. If a setter stored Nothing in one of these fields,
            ' the lookup returns Nothing even for a recognised name.
            Case GetType(NkyShainInfoData).Name
                Return nkyShainInfo
        End Select
    End Function


    ''' <summary>
    ''' Disposes every object the fields hold when it runs, so this instance owns anything assigned
    ''' through the setters. Only nkyTitle and KyuyoCalcResultData are checked for Nothing. Every
    ''' other field disposed here must hold an object at that point; the New initializers ensure
    ''' this unless a setter stored Nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.nkyKyuyoMeisai.Dispose()
        Me.nkyKyuyoMeisaiKintai.Dispose()
        Me.nkyKyuyoMeisaiShikyu.Dispose()
        Me.nkyKyuyoMeisaiKojo.Dispose()
        Me.nkyKyuyoMeisaiTanka.Dispose()
        Me.nkyKyuyoMeisaiSonota.Dispose()
        Me.nkyKyuyoLayout.Dispose()
        Me.nkyKyuyoKintai.Dispose()
        Me.nkyKyuyoYuukyu.Dispose()
        Me.nkyKyuyoShikyu.Dispose()
        Me.nkyKyuyoKojo.Dispose()
        Me.nkyKyuyoTanka.Dispose()
        Me.nkyKyuyoSonota.Dispose()

        ' The master sets are disposed even if a caller still holds them from FindDataset or a
        ' getter. Those references must not be used after Dispose.
        Me.nkyBasicInfo.Dispose()
        Me.nkyKoyouKbn.Dispose()
        Me.nkyYakushoku.Dispose()
        Me.nkyJigyosho.Dispose()
        Me.nkyBuka.Dispose()
        Me.nkyKyuyoShikyubi.Dispose()
        Me.nkyShainInfo.Dispose()

        ' nkyTitle has no initializer, so it stays Nothing unless NkyTitleData was assigned. This
        ' check skips it in that case.
        If Not Me.nkyTitle Is Nothing Then
            Me.nkyTitle.Dispose()
        End If

        ' Reaches nkyRyoristu through the NkyRyoritsuData getter rather than the field, so
        ' whatever that getter returns is what gets released.
        Me.NkyRyoritsuData.Dispose()

        ' nkyInputSheet starts as a new DataSet, so it is disposed even when no header data was
        ' ever loaded.
        Me.nkyInputSheet.Dispose()

        ' m_AmanoLayoutInfo also starts as a new DataSet and is released here whether or not it
        ' was filled or replaced.
        Me.m_AmanoLayoutInfo.Dispose()

        ' KyuyoCalcResultData is an auto-property with no initial value. It is disposed only when
        ' set, then cleared to Nothing, so a later Dispose call skips it.
        If Not (Me.KyuyoCalcResultData Is Nothing) Then
            Me.KyuyoCalcResultData.Dispose()
            Me.KyuyoCalcResultData = Nothing
        End If
    End Sub
#Region "プロパティ"
    ''' <summary>給与明細データセットを返却します。</summary>
    Public Property NkyKyuyoMeisaiData() As NkyKyuyoMeisaiData
        Get
            ' The getter returns the live field, the same object FindDataset returns for
            ' "NkyKyuyoMeisaiData".
            Return Me.nkyKyuyoMeisai
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            ' Replacing the field does not dispose the old object, so the caller stays responsible
            ' for it. The new object will be released by Dispose.
            Me.nkyKyuyoMeisai = value
        End Set
    End Property

    ''' <summary>給与明細勤怠データセットを返却します。</summary>
    Public Property NkyKyuyoMeisaiKintaiData() As NkyKyuyoMeisaiKintaiData
        Get
            ' Never Nothing unless a setter stored it, because the field starts as a new
            ' NkyKyuyoMeisaiKintaiData.
            Return Me.nkyKyuyoMeisaiKintai
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKintaiData)
            Me.nkyKyuyoMeisaiKintai = value
        End Set
    End Property

    ''' <summary>給与明細支給データセットを返却します。</summary>
    Public Property NkyKyuyoMeisaiShikyuData() As NkyKyuyoMeisaiShikyuData
        Get
            ' FindDataset returns this same object for "NkyKyuyoMeisaiShikyuData", so changes made
            ' through either route are shared.
            Return Me.nkyKyuyoMeisaiShikyu
        End Get
        Set(ByVal value As NkyKyuyoMeisaiShikyuData)
            Me.nkyKyuyoMeisaiShikyu = value
        End Set
    End Property

    ''' <summary>給与明細控除データセットを返却します。</summary>
    Public Property NkyKyuyoMeisaiKojoData() As NkyKyuyoMeisaiKojoData
        Get
            ' Returns the live field, so rows edited through it change this result directly.
            Return Me.nkyKyuyoMeisaiKojo
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKojoData)
            ' The previous object is dropped without Dispose; only the one held when Dispose runs
            ' is released.
            Me.nkyKyuyoMeisaiKojo = value
        End Set
    End Property

    ''' <summary>給与明細単価データセットを返却します。</summary>
    Public Property NkyKyuyoMeisaiTankaData() As NkyKyuyoMeisaiTankaData
        Get
            Return Me.nkyKyuyoMeisaiTanka
        End Get
        Set(ByVal value As NkyKyuyoMeisaiTankaData)
            Me.nkyKyuyoMeisaiTanka = value
        End Set
    End Property

    ''' <summary>給与明細その他データセットを返却します。</summary>
    Public Property NkyKyuyoMeisaiSonotaData() As NkyKyuyoMeisaiSonotaData
        Get
            Return Me.nkyKyuyoMeisaiSonota
        End Get
        Set(ByVal value As NkyKyuyoMeisaiSonotaData)
            Me.nkyKyuyoMeisaiSonota = value
        End Set
    End Property

    ''' <summary>給与項目レイアウト用データセットを返却します。</summary>
    Public Property NkyKyuyoLayoutData() As NkyKyuyoLayoutData
        Get
            ' The getter returns the current layout set. FindDataset("NkyKyuyoLayoutData") gives
            ' the same reference.
            Return Me.nkyKyuyoLayout
        End Get
        Set(ByVal value As NkyKyuyoLayoutData)
            ' After this assignment, FindDataset returns the new layout set, because the lookup
            ' reads the field at call time.
            Me.nkyKyuyoLayout = value
        End Set
    End Property

    ''' <summary>給与項目勤怠データセットを返却します。</summary>
    Public Property NkyKyuyoKintaiData() As NkyKyuyoKintaiData
        Get
            Return Me.nkyKyuyoKintai
        End Get
        Set(ByVal value As NkyKyuyoKintaiData)
            Me.nkyKyuyoKintai = value
        End Set
    End Property

    ''' <summary>給与項目有休データセットを返却します。</summary>
    Public Property NkyKyuyoYuukyuData() As NkyKyuyoYuukyuData
        Get
            ' Starts as a new NkyKyuyoYuukyuData, so reading it before assignment yields an empty
            ' set rather than Nothing.
            Return Me.nkyKyuyoYuukyu
        End Get
        Set(ByVal value As NkyKyuyoYuukyuData)
            Me.nkyKyuyoYuukyu = value
        End Set
    End Property

    ''' <summary>給与項目支給データセットを返却します。</summary>
    Public Property NkyKyuyoShikyuData() As NkyKyuyoShikyuData
        Get
            Return Me.nkyKyuyoShikyu
        End Get
        Set(ByVal value As NkyKyuyoShikyuData)
            Me.nkyKyuyoShikyu = value
        End Set
    End Property

    ''' <summary>給与項目控除データセットを返却します。</summary>
    Public Property NkyKyuyoKojoData() As NkyKyuyoKojoData
        Get
            Return Me.nkyKyuyoKojo
        End Get
        Set(ByVal value As NkyKyuyoKojoData)
            Me.nkyKyuyoKojo = value
        End Set
    End Property

    ''' <summary>給与項目単価データセットを返却します。</summary>
    Public Property NkyKyuyoTankaData() As NkyKyuyoTankaData
        Get
            Return Me.nkyKyuyoTanka
        End Get
        Set(ByVal value As NkyKyuyoTankaData)
            Me.nkyKyuyoTanka = value
        End Set
    End Property

    ''' <summary>給与項目その他データセットを返却します。</summary>
    Public Property NkyKyuyoSonotaData() As NkyKyuyoSonotaData
        Get
            Return Me.nkyKyuyoSonota
        End Get
        Set(ByVal value As NkyKyuyoSonotaData)
            Me.nkyKyuyoSonota = value
        End Set
    End Property

    ''' <summary>基本情報データセットを返却します。</summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            ' The field starts as a new NkyBasicInfoData, so this getter returns Nothing only
            ' after a setter stores Nothing.
            Return Me.nkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            ' No validation is done; any NkyBasicInfoData, including one shared with other code,
            ' becomes owned by this instance and is released by Dispose.
            Me.nkyBasicInfo = value
        End Set
    End Property

    ''' <summary>雇用区分データセットを返却します。</summary>
    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return Me.nkyKoyouKbn
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            Me.nkyKoyouKbn = value
        End Set
    End Property

    ''' <summary>役職データセットを返却します。</summary>
    Public Property NkyYakushokuData() As NkyYakushokuData
        Get
            Return Me.nkyYakushoku
        End Get
        Set(ByVal value As NkyYakushokuData)
            Me.nkyYakushoku = value
        End Set
    End Property

    ''' <summary>事業所データセットを返却します。</summary>
    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return Me.nkyJigyosho
        End Get
        Set(ByVal value As NkyJigyoshoData)
            Me.nkyJigyosho = value
        End Set
    End Property

    ''' <summary>部課データセットを返却します。</summary>
    Public Property NkyBukaData() As NkyBukaData
        Get
            Return Me.nkyBuka
        End Get
        Set(ByVal value As NkyBukaData)
            Me.nkyBuka = value
        End Set
    End Property

    ''' <summary>支給日データセットを返却します。</summary>
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.nkyKyuyoShikyubi
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            Me.nkyKyuyoShikyubi = value
        End Set
    End Property

    ''' <summary>社員情報データセットを返却します。</summary>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            ' This is the last of the twenty properties that FindDataset can also reach by name.
            Return Me.nkyShainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            Me.nkyShainInfo = value
        End Set
    End Property

    ''' <summary>率詳細データセットを返却します。</summary>
    Public Property NkyRyoritsuData() As DataSet
        Get
            ' Dispose releases this field through this getter, so what the getter returns is what
            ' gets disposed.
            Return Me.nkyRyoristu
        End Get
        Set(ByVal value As DataSet)
            ' Any DataSet is accepted and will be disposed with this instance; the replaced one is
            ' not.
            Me.nkyRyoristu = value
        End Set
    End Property

    ''' <summary>タイトル行データセットを返却します。</summary>
    Public Property NkyTitleData() As DataSet
        Get
            ' Returns Nothing until a DataSet is assigned, because nkyTitle has no initializer, so
            ' callers must check before reading rows.
            Return Me.nkyTitle
        End Get
        Set(ByVal value As DataSet)
            ' Only the title set held when Dispose runs is released; one replaced earlier is left
            ' to its owner.
            Me.nkyTitle = value
        End Set
    End Property

    ''' <summary>給与入力シート・ヘッダ情報データセットを返却します。</summary>
    Public Property NkyInputSheetData() As DataSet
        Get
            ' Starts as an empty DataSet, so callers can read it even when no header data has been
            ' set.
            Return Me.nkyInputSheet
        End Get
        Set(ByVal value As DataSet)
            Me.nkyInputSheet = value
        End Set
    End Property

    ''' <summary>他職員情報取得結果を返却します。</summary>
    Public Property TashokuShainInfoData() As NkyTashokuShainInfoData
        Get
            ' Returns Nothing until assigned. Dispose does not release this object, so its owner
            ' must dispose it if needed.
            Return Me.m_TashokuShainInfo
        End Get
        Set(ByVal value As NkyTashokuShainInfoData)
            Me.m_TashokuShainInfo = value
        End Set
    End Property

    ''' <summary>NKY社員情報(入社前)取得結果を返却します。</summary>
    Public Property NyushaMaeShainInfoData() As NkyNyushaMaeShainInfoData
        Get
            ' Like TashokuShainInfoData, this stays Nothing until set and is not released by
            ' Dispose.
            Return Me.m_NyushaMaeShainInfo
        End Get
        Set(ByVal value As NkyNyushaMaeShainInfoData)
            Me.m_NyushaMaeShainInfo = value
        End Set
    End Property

    ''' <summary>アマノレイアウトリファレンス情報取得結果を返却します。</summary>
    Public Property AmanoLayoutInfoData() As DataSet
        Get
            ' Starts as an empty DataSet and is disposed with this instance, including any
            ' replacement assigned here.
            Return Me.m_AmanoLayoutInfo
        End Get
        Set(ByVal value As DataSet)
            Me.m_AmanoLayoutInfo = value
        End Set
    End Property

    ''' <summary>CSV読込時用列数(データが無くても取得する)</summary>
    Public Property MaxCsvColumn() As Integer
        Get
            ' Holds 0 until assigned; this class never computes the value, it only stores what the
            ' setter receives.
            Return Me.m_MaxCsvColumn
        End Get
        Set(ByVal value As Integer)
            ' No range check is made, so zero or negative values are stored exactly as given.
            Me.m_MaxCsvColumn = value
        End Set
    End Property


    ''' <summary>上書用 給与計算処理の結果</summary>
    Public Property KyuyoCalcResultData() As NkyKyuyoCalcResultData


    ''' <summary>変更した管理ID(保存時点)</summary>
    Public Property ModifiedKanriIDList() As List(Of Integer) = New List(Of Integer)


#End Region

End Class
