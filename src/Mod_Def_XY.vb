' Holds the fixed numbering that ties a controller's data points, alarm groups and labels
' together, with no executable logic of its own. Def_XY gives each data point a position from 0 to
' 436. JianKong1 to JianKong8 name slots in eight alarm and status groups. Four parallel 180-entry
' arrays give indexed display labels in Chinese and English, each in a full and a reduced form.
' The arrays are module-level fields filled by the module's static initializer before first use,
' so callers need no setup call; they are public and mutable, so writing an element changes the
' label for every later reader.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' As a Module, all its members are shared and visible across the project without the Mod_Def_XY
''' prefix, so renumbering a member or reordering an array changes every caller that indexes by
''' position.
''' </summary>
Module Mod_Def_XY

    ''' <summary>
    ''' Positions of the data points, each member one above the one before, from 0 to 436, so a
    ''' member's value doubles as its offset in anything laid out in this order. Reserved members
    ''' (保留…) hold their places so later members keep their numbers; every value is written out, so
    ''' inserting or deleting a member shifts nothing and leaves a gap or a duplicate instead. After
    ''' 公共报警 come seven blocks of twenty alarms: block b (0 to 6) and index k give 20*b + k, e.g.
    ''' 闭锁7 = 20*5 + 7 = 107.
    ''' </summary>
    Public Enum Def_XY
        公共报警 = 0
        停机报警1 = 1
        停机报警2 = 2
        停机报警3 = 3
        停机报警4 = 4
        停机报警5 = 5
        停机报警6 = 6
        停机报警7 = 7
        停机报警8 = 8
        停机报警9 = 9
        停机报警10 = 10
        停机报警11 = 11
        停机报警12 = 12
        停机报警13 = 13
        停机报警14 = 14
        停机报警15 = 15
        停机报警16 = 16
        停机报警17 = 17
        停机报警18 = 18
        停机报警19 = 19
        停机报警20 = 20

        跳闸停机报警1 = 21
        跳闸停机报警2 = 22
        跳闸停机报警3 = 23
        跳闸停机报警4 = 24
        跳闸停机报警5 = 25
        跳闸停机报警6 = 26
        跳闸停机报警7 = 27
        跳闸停机报警8 = 28
        跳闸停机报警9 = 29
        跳闸停机报警10 = 30
        跳闸停机报警11 = 31
        跳闸停机报警12 = 32
        跳闸停机报警13 = 33
        跳闸停机报警14 = 34
        跳闸停机报警15 = 35
        跳闸停机报警16 = 36
        跳闸停机报警17 = 37
        跳闸停机报警18 = 38
        跳闸停机报警19 = 39
        跳闸停机报警20 = 40

        跳闸报警1 = 41
        跳闸报警2 = 42
        跳闸报警3 = 43
        跳闸报警4 = 44
        跳闸报警5 = 45
        跳闸报警6 = 46
        跳闸报警7 = 47
        跳闸报警8 = 48
        跳闸报警9 = 49
        跳闸报警10 = 50
        跳闸报警11 = 51
        跳闸报警12 = 52
        跳闸报警13 = 53
        跳闸报警14 = 54
        跳闸报警15 = 55
        跳闸报警16 = 56
        跳闸报警17 = 57
        跳闸报警18 = 58
        跳闸报警19 = 59
        跳闸报警20 = 60

        安全跳闸停机报警1 = 61
        安全跳闸停机报警2 = 62
        安全跳闸停机报警3 = 63
        安全跳闸停机报警4 = 64
        安全跳闸停机报警5 = 65
        安全跳闸停机报警6 = 66
        安全跳闸停机报警7 = 67
        安全跳闸停机报警8 = 68
        安全跳闸停机报警9 = 69
        安全跳闸停机报警10 = 70
        安全跳闸停机报警11 = 71
        安全跳闸停机报警12 = 72
        安全跳闸停机报警13 = 73
        安全跳闸停机报警14 = 74
        安全跳闸停机报警15 = 75
        安全跳闸停机报警16 = 76
        安全跳闸停机报警17 = 77
        安全跳闸停机报警18 = 78
        安全跳闸停机报警19 = 79
        安全跳闸停机报警20 = 80

        安全跳闸报警1 = 81
        安全跳闸报警2 = 82
        安全跳闸报警3 = 83
        安全跳闸报警4 = 84
        安全跳闸报警5 = 85
        安全跳闸报警6 = 86
        安全跳闸报警7 = 87
        安全跳闸报警8 = 88
        安全跳闸报警9 = 89
        安全跳闸报警10 = 90
        安全跳闸报警11 = 91
        安全跳闸报警12 = 92
        安全跳闸报警13 = 93
        安全跳闸报警14 = 94
        安全跳闸报警15 = 95
        安全跳闸报警16 = 96
        安全跳闸报警17 = 97
        安全跳闸报警18 = 98
        安全跳闸报警19 = 99
        安全跳闸报警20 = 100

        闭锁1 = 101
        闭锁2 = 102
        闭锁3 = 103
        闭锁4 = 104
        闭锁5 = 105
        闭锁6 = 106
        闭锁7 = 107
        闭锁8 = 108
        闭锁9 = 109
        闭锁10 = 110
        闭锁11 = 111
        闭锁12 = 112
        闭锁13 = 113
        闭锁14 = 114
        闭锁15 = 115
        闭锁16 = 116
        闭锁17 = 117
        闭锁18 = 118
        闭锁19 = 119
        闭锁20 = 120

        警告1 = 121
        警告2 = 122
        警告3 = 123
        警告4 = 124
        警告5 = 125
        警告6 = 126
        警告7 = 127
        警告8 = 128
        警告9 = 129
        警告10 = 130
        警告11 = 131
        警告12 = 132
        警告13 = 133
        警告14 = 134
        警告15 = 135
        警告16 = 136
        警告17 = 137
        警告18 = 138
        警告19 = 139
        警告20 = 140

        输入口状态 = 141
        ''' <summary>
        ''' Input and output status members interleave: 输入口状态 141, DIN16输入口1状态 142, 输出口状态 143,
        ''' DOUT16输出口状态 144, then four reserved members 145 to 148.
        ''' </summary>
        DIN16输入口1状态 = 142

        输出口状态 = 143
        ''' <summary>
        ''' Closes the status run at 144. The 市电 voltage, phase and frequency members below mirror
        ''' the 发电 ones exactly twenty positions later, e.g. 市电UBC_低 = 157 and 发电UBC_低 = 177, 市电频率 =
        ''' 170 and 发电频率 = 190.
        ''' </summary>
        DOUT16输出口状态 = 144

        保留1 = 145
        保留2 = 146
        保留3 = 147
        保留4 = 148

        市电正常 = 149
        市电异常 = 150

        保留5 = 151
        保留6 = 152
        保留7 = 153
        保留8 = 154

        市电UAB_低 = 155
        市电UAB_高 = 156
        市电UBC_低 = 157
        市电UBC_高 = 158
        市电UCA_低 = 159
        市电UCA_高 = 160
        市电UA_低 = 161
        市电UA_高 = 162
        市电UB_低 = 163
        市电UB_高 = 164
        市电UC_低 = 165
        市电UC_高 = 166

        市电UA相位 = 167
        市电UB相位 = 168
        市电UC相位 = 169
        市电频率 = 170

        保留11 = 171
        保留12 = 172
        保留13 = 173
        保留14 = 174

        发电UAB_低 = 175
        发电UAB_高 = 176
        发电UBC_低 = 177
        发电UBC_高 = 178
        发电UCA_低 = 179
        发电UCA_高 = 180
        发电UA_低 = 181
        发电UA_高 = 182
        发电UB_低 = 183
        发电UB_高 = 184
        发电UC_低 = 185
        发电UC_高 = 186

        发电UA相位 = 187
        发电UB相位 = 188
        发电UC相位 = 189
        发电频率 = 190

        电压差 = 191
        频率差 = 192
        相位差 = 193

        保留15 = 194
        保留16 = 195
        保留17 = 196
        保留18 = 197
        保留19 = 198
        保留20 = 199
        保留21 = 200

        ''' <summary>
        ''' Phase currents take 201 to 204 in A, B, C, N order, and each angle member below sits
        ''' four higher than its current, e.g. B相电流 202 and B相电流相位 206.
        ''' </summary>
        A相电流 = 201
        B相电流 = 202
        C相电流 = 203
        N相电流 = 204

        ''' <summary>
        ''' Same A, B, C, N order as the currents, so a loop over phases can add 4 to a current's
        ''' value; the fourth member is spelled N线电流相位, so look it up by that exact name.
        ''' </summary>
        A相电流相位 = 205
        B相电流相位 = 206
        C相电流相位 = 207
        N线电流相位 = 208

        ''' <summary>
        ''' Power values come as 低/高 member pairs, low first and high at the next value, per phase
        ''' A, B, C and then the total, so the active block spans 209 to 216. The reactive block
        ''' starts at 217 and the apparent block at 225, each eight above the last, e.g. B相有功功率低
        ''' 211, B相无功功率低 219, B相视在功率低 227.
        ''' </summary>
        A相有功功率低 = 209
        A相有功功率高 = 210

        ''' <summary>
        ''' Each phase pair starts two above the previous phase's pair: A 209, B 211, C 213, total
        ''' 215.
        ''' </summary>
        B相有功功率低 = 211
        B相有功功率高 = 212

        C相有功功率低 = 213
        C相有功功率高 = 214

        总有功功率低 = 215
        总有功功率高 = 216

        ''' <summary>
        ''' Reactive block: same phase order and pair layout as the active block shifted by eight,
        ''' so A相无功功率低 217 = 209 + 8.
        ''' </summary>
        A相无功功率低 = 217
        A相无功功率高 = 218

        B相无功功率低 = 219
        B相无功功率高 = 220

        C相无功功率低 = 221
        C相无功功率高 = 222

        总无功功率低 = 223
        总无功功率高 = 224


        ''' <summary>
        ''' Apparent block: shifted by sixteen from the active block, so C相视在功率低 229 = 213 + 16, and
        ''' its total pair 231/232 ends the power run.
        ''' </summary>
        A相视在功率低 = 225
        A相视在功率高 = 226

        B相视在功率低 = 227
        B相视在功率高 = 228

        C相视在功率低 = 229
        C相视在功率高 = 230

        总视在功率低 = 231
        总视在功率高 = 232

        ''' <summary>
        ''' One power factor per phase at 233 to 235 in the same A, B, C order, with the average at
        ''' 236; unlike the power members above, these are single members, not 低/高 pairs.
        ''' </summary>
        A相功率因数 = 233
        B相功率因数 = 234
        C相功率因数 = 235
        平均功率因数 = 236

        负序电流百分比 = 237
        零序电流百分比 = 238
        负序电流 = 239

        保留39_0 = 240
        保留39_1 = 241
        保留39_2 = 242
        保留39_3 = 243
        保留39_4 = 244
        保留39_5 = 245
        保留39_6 = 246

        发动机转速 = 247
        电池电压 = 248
        充电机电压 = 249
        保留40_1 = 250
        保留41 = 251
        保留42 = 252
        保留43 = 253

        传感器1电阻值 = 254
        传感器1数值 = 255
        传感器2电阻值 = 256
        传感器2数值 = 257
        传感器3电阻值 = 258
        传感器3数值 = 259
        传感器4电阻值 = 260
        传感器4数值 = 261
        传感器5电阻值 = 262
        传感器5数值 = 263
        保留43_1 = 264
        保留43_2 = 265
        保留44 = 266

        发动机负载百分比 = 267
        冷却液位 = 268
        机油温度 = 269
        冷却液压力 = 270
        燃油压力 = 271
        燃油温度 = 272
        进气口温度 = 273
        排气口温度 = 274
        涡轮压力 = 275
        燃油消耗 = 276
        累计燃油消耗低位 = 277
        累计燃油消耗高位 = 278

        保留46 = 279
        保留47 = 280
        保留48 = 281
        保留49 = 282
        保留50 = 283
        保留51 = 284
        保留52 = 285
        保留53 = 286
        保留54 = 287
        保留55 = 288
        保留56 = 289
        保留57 = 290
        保留58 = 291
        保留59 = 292
        保留60 = 293
        保留61 = 294

        市电功率因数 = 295
        发电机状态 = 296
        发电延时值 = 297

        远程开机状态 = 298
        远程开机延时值 = 299

        发电开关状态 = 300
        发电开关转换延时值 = 301

        市电状态 = 302
        市电延时值 = 303

        保留62 = 304
        保留63 = 305
        累计运行小时 = 306
        累计运行分钟 = 307
        累计运行秒种 = 308
        累计开机次数 = 309

        累计电能Kwh低 = 310
        累计电能Kwh高 = 311
        累计电能Kvarh低位 = 312
        累计电能Kvarh高位 = 313
        累计电能KVAh低位 = 314
        累计电能KVAh高位 = 315
        累计电能NKwh低位 = 316
        累计电能NKwh高位 = 317

        维护剩余时间小时 = 318
        维护剩余时间分钟 = 319
        维护剩余时间秒钟 = 320

        保留64 = 321
        保留65 = 322

        保留68 = 323
        控制器型号 = 324
        控制器软件版本 = 325
        控制器硬件版本 = 326
        发布年 = 327
        发布月 = 328
        发布日 = 329
        保留69 = 330
        保留70 = 331
        控制器时间年 = 332
        控制器时间月 = 333
        控制器时间日 = 334
        控制器时间星期 = 335
        控制器时间时 = 336
        控制器时间分 = 337
        控制器时间秒 = 338

        保留71 = 339
        保留72 = 340
        保留73 = 341
        保留74 = 342
        保留75 = 343
        保留76 = 344

        ''' <summary>
        ''' Sensors 15 to 24 of each AIN24 unit sit here, before their sensors 1 to 14 further down.
        ''' For sensor k in 15..24 the value is 330 + k on AIN24_1 and 340 + k on AIN24_2, e.g.
        ''' AIN24_2传感器18数值 = 340 + 18 = 358.
        ''' </summary>
        AIN24_1传感器15数值 = 345
        AIN24_1传感器16数值 = 346
        AIN24_1传感器17数值 = 347
        AIN24_1传感器18数值 = 348
        AIN24_1传感器19数值 = 349
        AIN24_1传感器20数值 = 350
        AIN24_1传感器21数值 = 351
        AIN24_1传感器22数值 = 352
        AIN24_1传感器23数值 = 353
        AIN24_1传感器24数值 = 354
        ''' <summary>
        ''' The AIN24_2 run starts ten above the AIN24_1 run, matching AIN24_1's ten members at 345
        ''' to 354.
        ''' </summary>
        AIN24_2传感器15数值 = 355
        AIN24_2传感器16数值 = 356
        AIN24_2传感器17数值 = 357
        AIN24_2传感器18数值 = 358
        AIN24_2传感器19数值 = 359
        AIN24_2传感器20数值 = 360
        AIN24_2传感器21数值 = 361
        AIN24_2传感器22数值 = 362
        AIN24_2传感器23数值 = 363
        ''' <summary>
        ''' Ends the upper sensor run at 364; twelve reserved members, 365 to 376, follow.
        ''' </summary>
        AIN24_2传感器24数值 = 364

        保留98 = 365
        保留99 = 366
        保留100 = 367
        保留101 = 368
        保留102 = 369
        保留103 = 370
        保留104 = 371
        保留105 = 372
        保留106 = 373
        保留107 = 374
        保留108 = 375
        保留109 = 376

        用户累计运行小时A = 377
        用户累计运行分钟A = 378
        用户累计运行秒A = 379
        用户累计开机次数A = 380
        用户累计电能A_kWh低 = 381
        用户累计电能A_kWh高 = 382

        用户累计运行小时B = 383
        用户累计运行分钟B = 384
        用户累计运行秒B = 385
        用户累计开机次数B = 386
        用户累计电能B_kWh低 = 387
        用户累计电能B_kWh高 = 388

        保留110 = 389
        保留111 = 390
        保留112 = 391

        ''' <summary>
        ''' Sensors 1 to 14 of each unit: for sensor k the value is 391 + k on AIN24_1 and 405 + k
        ''' on AIN24_2, e.g. AIN24_1传感器9数值 = 391 + 9 = 400. Code that maps a sensor number to a
        ''' member must branch at k = 15, because the two runs are not adjacent.
        ''' </summary>
        AIN24_1传感器1数值 = 392
        AIN24_1传感器2数值 = 393
        AIN24_1传感器3数值 = 394
        AIN24_1传感器4数值 = 395
        AIN24_1传感器5数值 = 396
        AIN24_1传感器6数值 = 397
        AIN24_1传感器7数值 = 398
        AIN24_1传感器8数值 = 399
        AIN24_1传感器9数值 = 400
        AIN24_1传感器10数值 = 401
        AIN24_1传感器11数值 = 402
        AIN24_1传感器12数值 = 403
        AIN24_1传感器13数值 = 404
        AIN24_1传感器14数值 = 405
        ''' <summary>
        ''' Here AIN24_2 starts fourteen above AIN24_1 (406 against 392), unlike the ten-step in the
        ''' upper run.
        ''' </summary>
        AIN24_2传感器1数值 = 406
        AIN24_2传感器2数值 = 407
        AIN24_2传感器3数值 = 408
        AIN24_2传感器4数值 = 409
        AIN24_2传感器5数值 = 410
        AIN24_2传感器6数值 = 411
        AIN24_2传感器7数值 = 412
        AIN24_2传感器8数值 = 413
        AIN24_2传感器9数值 = 414
        AIN24_2传感器10数值 = 415
        AIN24_2传感器11数值 = 416
        AIN24_2传感器12数值 = 417
        AIN24_2传感器13数值 = 418
        ''' <summary>
        ''' Ends the lower sensor run at 419, giving 28 members from 392: fourteen sensors on each
        ''' of two units.
        ''' </summary>
        AIN24_2传感器14数值 = 419

        实际空燃比 = 420
        节气门2开度 = 421
        点火正时 = 422

        本次运行小时 = 423
        本次运行分 = 424
        本次运行秒 = 425

        本次运行累计电能低 = 426
        本次运行累计电能高 = 427

        保留113 = 428
        保留114 = 429
        保留115 = 430

        电压不平衡 = 431

        ''' <summary>
        ''' Type and count come before the SPN pair, so the last members run type 432, count 433,
        ''' SPN1 low 434, SPN1 high 435, then FMI_OC.
        ''' </summary>
        DM1报警类型 = 432
        DM1报警个数 = 433

        ''' <summary>
        ''' SPN1 follows the 低/高 pair layout used elsewhere, low at 434 and high at 435; only this
        ''' one pair is defined.
        ''' </summary>
        DM1报警SPN1低 = 434
        DM1报警SPN1高 = 435

        ''' <summary>
        ''' FMI_OC = 436 is the highest member, so a table sized to hold every Def_XY position needs
        ''' 437 entries, 0 to 436.
        ''' </summary>
        FMI_OC = 436

    End Enum

    ''' <summary>
    ''' Chinese names of the alarm slots 16*N + j (j = 0 to 15), which Initial_Value.AlarmName reads
    ''' with Enum.GetName; JianKongN is group N. A reserved slot past the first has no member, so its
    ''' name is Nothing.
    ''' </summary>
    Public Enum JianKong1 ' trip group
        过压跳闸报警 = 0
        欠压跳闸报警 = 1
        缺相跳闸报警 = 2
        逆相序跳闸报警 = 3
        过频跳闸报警 = 4
        欠频跳闸报警 = 5
        过流短延时跳闸 = 6
        非重要负载1脱扣 = 7
        过功率跳闸报警 = 8
        保留 = 9
        逆功率跳闸报警 = 10
        过流长延时跳闸 = 11
        非重要负载2脱扣 = 12
        非重要负载3脱扣 = 13
        输入口1跳闸 = 14
        输入口2跳闸 = 15
    End Enum
    ''' <summary>
    ''' Slots 0, 1, 4, 5, 14 and 15 carry the same 过压, 欠压, 过频, 欠频 and 输入口1/2 conditions as
    ''' JianKong1, with 警告 in place of 跳闸, so matching slots in groups 1 and 2 pair the trip and
    ''' warning forms of one condition.
    ''' </summary>
    Public Enum JianKong2 ' warn group
        过压警告报警 = 0
        欠压警告报警 = 1
        电压分次谐波越限 = 2
        电压谐波畸变率越限 = 3
        过频警告报警 = 4
        欠频警告报警 = 5
        保留 = 6
        过流警告 = 7
        电流分次谐波越限 = 8
        过功率警告 = 9
        电流谐波畸变率越限 = 10
        逆功率警告 = 11
        过流预报警 = 12
        输入口1警告 = 14
        输入口2警告 = 15
    End Enum
    ''' <summary>
    ''' Members 0 to 5 are the 谐波畸变率 flags for voltage L1 to L3 then current L1 to L3, and members 6
    ''' to 11 repeat that order for 分次谐波, so each 分次 member is its 畸变率 partner plus 6. With the 16*N
    ''' + j rule, 电流L2谐波畸变率越限 = 4 is slot 16*3 + 4 = 52.
    ''' </summary>
    Public Enum JianKong3 ' per-phase harmonics
        电压L1谐波畸变率越限 = 0
        电压L2谐波畸变率越限 = 1
        电压L3谐波畸变率越限 = 2
        电流L1谐波畸变率越限 = 3
        电流L2谐波畸变率越限 = 4
        电流L3谐波畸变率越限 = 5
        电压L1分次谐波越限 = 6
        电压L2分次谐波越限 = 7
        电压L3分次谐波越限 = 8
        电流L1分次谐波越限 = 9
        电流L2分次谐波越限 = 10
        电流L3分次谐波越限 = 11
        保留 = 12
    End Enum
    ''' <summary>
    ''' Only slot 0 of this group is named, so slot 16*4 = 64 is the single slot in group 4 with a
    ''' name of its own.
    ''' </summary>
    Public Enum JianKong4 ' reserved
        保留 = 0
    End Enum
    ''' <summary>
    ''' Only two input ports are named, at slots 16*5 + 0 = 80 and 81; 保留 at 82 and the unnamed
    ''' slots above it cover the rest of the group.
    ''' </summary>
    Public Enum JianKong5 ' inputs
        输入口1 = 0
        输入口2 = 1
        保留 = 2
    End Enum
    ''' <summary>
    ''' Four output ports at slots 96 to 99 (16*6 + 0 to 3), with 保留 at 100.
    ''' </summary>
    Public Enum JianKong6 ' outputs
        输出口1 = 0
        输出口2 = 1
        输出口3 = 2
        输出口4 = 3
        保留 = 4
    End Enum
    ''' <summary>
    ''' Reserved like group 4: only slot 16*7 = 112 has a name.
    ''' </summary>
    Public Enum JianKong7 ' reserved
        保留 = 0
    End Enum
    ''' <summary>
    ''' Last group: only slot 16*8 = 128 is named, and its slots end at 16*8 + 15 = 143.
    ''' </summary>
    Public Enum JianKong8 ' reserved
        保留 = 0
    End Enum

    ''' <summary>
    ''' Chinese labels for 180 items, indices 0 to 179, each string starting with its own
    ''' three-digit index. Elements are Object holding strings; Option Strict Off lets a caller
    ''' assign one to a String without a cast. These indices follow their own layout, not Def_XY's:
    ''' A相有功功率L is 35 here, while Def_XY puts A相有功功率低 at 209. Power L/H pairs come in blocks of
    ''' eight (active 35, reactive 43, apparent 51). Harmonic group g (voltage A, B, C, then current
    ''' A, B, C = 0 to 5) and odd order h give 90 + 15*g + (h - 3)/2, e.g. voltage C/CA 11th = 90 +
    ''' 30 + 4 = 124.
    ''' </summary>
    Public Def_XY_HGM9420N_Str_C() As Object = {"000 公共报警", "001 跳闸报警", "002 警告报警", "003 谐波越限", "004 保留", _
                                                "005 输入口", "006 保留", "007 输出口", "008 保留", "009 发电UAB", _
                                                "010 发电UBC", "011 发电UCA", "012 发电UA", "013 发电UB", "014 发电UC", _
                                                "015 发电UA相位", "016 发电UB相位", "017 发电UC相位", "018 发电频率", "019 保留", _
                                                "020 保留", "021 保留", "022 A相电流", "023 B相电流", "024 C相电流", _
                                                "025 有功百分比", "026 无功百分比", "027 保留", "028 保留", "029 保留", _
                                                "030 交流输入方式", "031 保留", "032 保留", "033 保留", "034 保留", "035 A相有功功率L", _
                                                "036 A相有功功率H", "037 B相有功功率L", "038 B相有功功率H", "039 C相有功功率L", "040 C相有功功率H", _
                                                "041 总有功功率L", "042 总有功功率H", "043 A相无功功率L", "044 A相无功功率H", "045 B相无功功率L", _
                                                "046 B相无功功率H", "047 C相无功功率L", "048 C相无功功率H", "049 总无功功率L", "050 总无功功率H", _
                                                "051 A相视在功率L", "052 A相视在功率H", "053 B相视在功率L", "054 B相视在功率H", "055 C相视在功率L", _
                                                "056 C相视在功率H", "057 总视在功率L", "058 总视在功率H", "059 A相功率因数", "060 B相功率因数", _
                                                "061 C相功率因数", "062 平均功率因数", "063 A相电压谐波畸变率", "064 B相电压谐波畸变率", "065 C相电压谐波畸变率", _
                                                "066 A相电流谐波畸变率", "067 B相电流谐波畸变率", "068 C相电流谐波畸变率", "069 累计有功电能L", "070 累计有功电能H", _
                                                "071 累计无功电能L", "072 累计无功电能H", "073 控制器型号", "074 控制器软件版本", "075 控制器硬件版本", _
                                                "076 发布年", "077 发布月", "078 发布日", "079 保留", "080 保留", _
                                                "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", _
                                                "086 保留", "087 保留", "088 保留", "089 保留", "090 电压A/AB谐波 3次", _
                                                "091 电压A/AB谐波 5次", "092 电压A/AB谐波 7次", "093 电压A/AB谐波 9次", "094 电压A/AB谐波 11次", "095 电压A/AB谐波 13次", _
                                                "096 电压A/AB谐波 15次", "097 电压A/AB谐波 17次", "098 电压A/AB谐波 19次", "099 电压A/AB谐波 21次", "100 电压A/AB谐波 23次", _
                                                "101 电压A/AB谐波 25次", "102 电压A/AB谐波 27次", "103 电压A/AB谐波 29次", "104 电压A/AB谐波 31次", "105 电压B/BC谐波 3次", _
                                                "106 电压B/BC谐波 5次", "107 电压B/BC谐波 7次", "108 电压B/BC谐波 9次", "109 电压B/BC谐波 11次", "110 电压B/BC谐波 13次", _
                                                "111 电压B/BC谐波 15次", "112 电压B/BC谐波 17次", "113 电压B/BC谐波 19次", "114 电压B/BC谐波 21次", "115 电压B/BC谐波 23次", _
                                                "116 电压B/BC谐波 25次", "117 电压B/BC谐波 27次", "118 电压B/BC谐波 29次", "119 电压B/BC谐波 31次", "120 电压C/CA谐波 3次", _
                                                "121 电压C/CA谐波 5次", "122 电压C/CA谐波 7次", "123 电压C/CA谐波 9次", "124 电压C/CA谐波 11次", "125 电压C/CA谐波 13次", _
                                                "126 电压C/CA谐波 15次", "127 电压C/CA谐波 17次", "128 电压C/CA谐波 19次", "129 电压C/CA谐波 21次", "130 电压C/CA谐波 23次", _
                                                "131 电压C/CA谐波 25次", "132 电压C/CA谐波 27次", "133 电压C/CA谐波 29次", "134 电压C/CA谐波 31次", "135 电流A/AB谐波 3次", _
                                                "136 电流A/AB谐波 5次", "137 电流A/AB谐波 7次", "138 电流A/AB谐波 9次", "139 电流A/AB谐波 11次", "140 电流A/AB谐波 13次", _
                                                "141 电流A/AB谐波 15次", "142 电流A/AB谐波 17次", "143 电流A/AB谐波 19次", "144 电流A/AB谐波 21次", "145 电流A/AB谐波 23次", _
                                                "146 电流A/AB谐波 25次", "147 电流A/AB谐波 27次", "148 电流A/AB谐波 29次", "149 电流A/AB谐波 31次", "150 电流B/BC谐波 3次", _
                                                "151 电流B/BC谐波 5次", "152 电流B/BC谐波 7次", "153 电流B/BC谐波 9次", "154 电流B/BC谐波 11次", "155 电流B/BC谐波 13次", _
                                                "156 电流B/BC谐波 15次", "157 电流B/BC谐波 17次", "158 电流B/BC谐波 19次", "159 电流B/BC谐波 21次", "160 电流B/BC谐波 23次", _
                                                "161 电流B/BC谐波 25次", "162 电流B/BC谐波 27次", "163 电流B/BC谐波 29次", "164 电流B/BC谐波 31次", "165 电流C/CA谐波 3次", _
                                                "166 电流C/CA谐波 5次", "167 电流C/CA谐波 7次", "168 电流C/CA谐波 9次", "169 电流C/CA谐波 11次", "170 电流C/CA谐波 13次", _
                                                "171 电流C/CA谐波 15次", "172 电流C/CA谐波 17次", "173 电流C/CA谐波 19次", "174 电流C/CA谐波 21次", "175 电流C/CA谐波 23次", _
                                                "176 电流C/CA谐波 25次", "177 电流C/CA谐波 27次", "178 电流C/CA谐波 29次", "179 电流C/CA谐波 31次"}

    ''' <summary>
    ''' English twin of Def_XY_HGM9420N_Str_C: same length and order, so one index picks the same
    ''' item in either language, and switching language only swaps the array. Nothing ties the two
    ''' together but position, so adding or renaming an entry means editing both at the same index.
    ''' For example, index 150 is B/BC Current. Harmonic 3 here and 电流B/BC谐波 3次 in the Chinese list,
    ''' which the harmonic formula gives as 90 + 15*4 + 0 = 150.
    ''' </summary>
    Public Def_XY_HGM9420N_Str_E() As Object = {"000 Common Alarm", "001 Trip Alarm", "002 Warning Alarm", "003 Harmonic violation limit", "004 Reserved", _
                                                "005 input port", "006 Reserved", "007 output port", "008 Reserved", "009 Gen UAB", _
                                                "010 Gen UBC", "011 Gen UCA", "012 Gen UA", "013 Gen UB", "014 Gen UC", _
                                                "015 Gen UA Phase", "016 Gen UB Phase", "017 Gen UC Phase", "018 Gen Frequency", "019 Reserved", _
                                                "020 Reserved", "021 Reserved", "022 IA", "023 IB", "024 IC", _
                                                "025 active percentage", "026 Reactive percentage", "027 Reserved", "028 Reserved", "029 Reserved", _
                                                "030 AC Input Method", "031 Reserved", "032 Reserved", "033 Reserved", "034 Reserved", "035 A Phase Active Power Low", _
                                                "036 A Phase Active Power High", "037 B Phase Active Power Low", "038 B Phase Active Power High", "039 C Phase Active Power Low", "040 C Phase Active Power High", _
                                                "041 Total Active Power Low", "042 Total Active Power High", "043 A Phase Reactive Power Low", "044 A Phase Reactive Power High", "045 B Phase Reactive Power Low", _
                                                "046 B Phase Reactive Power High", "047 C Phase Reactive Power Low", "048 C Phase Reactive Power High", "049 Total Reactive  Power Low", "050 Total Reactive  Power High", _
                                                "051 A Phase Apparent Power Low", "052 A Phase Apparent Power High", "053 B Phase Apparent Power Low", "054 B Phase Apparent Power High", "055 C Phase Apparent Power Low", _
                                                "056 C Phase Apparent Power High", "057 Total Apparent Power Low", "058 Total Apparent Power High", "059 A Phase Power Factor", "060 B Phase Power Factor", _
                                                "061 C Phase Power Factor", "062 Average Power Factor", "063 A Phase Vol harmonic distort", "064 B Phase Vol harmonic distort", "065 C Phase Vol harmonic distort", _
                                                "066 A Phase Cur harmonic distort", "067 B Phase Cur harmonic distort", "068 C Phase Cur harmonic distort", "069 Total Active Energy Low", "070 Total Active Energy High", _
                                                "071 Total Reactive Energy Low", "072 Total Reactive Energy High", "073 Controller Model", "074 Controller Software Version", "075 Controller Hardware Version", _
                                                "076 Controller Release Time(Year)", "077 Controller Release Time(Month)", "078 Controller Release Time(Day)", "079 Reserved", "080 Reserved", _
                                                "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", _
                                                "086 Reserved", "087 Reserved", "088 Reserved", "089 Reserved", "090 A/AB Volt. Harmonic 3", _
                                                "091 A/AB Volt. Harmonic 5", "092 A/AB Volt. Harmonic 7", "093 A/AB Volt. Harmonic 9", "094 A/AB Volt. Harmonic 11", "095 A/AB Volt. Harmonic 13", _
                                                "096 A/AB Volt. Harmonic 15", "097 A/AB Volt. Harmonic 17", "098 A/AB Volt. Harmonic 19", "099 A/AB Volt. Harmonic 21", "100 A/AB Volt. Harmonic 23", _
                                                "101 A/AB Volt. Harmonic 25", "102 A/AB Volt. Harmonic 27", "103 A/AB Volt. Harmonic 29", "104 A/AB Volt. Harmonic 31", "105 B/BC Volt. Harmonic 3", _
                                                "106 B/BC Volt. Harmonic 5", "107 B/BC Volt. Harmonic 7", "108 B/BC Volt. Harmonic 9", "109 B/BC Volt. Harmonic 11", "110 B/BC Volt. Harmonic 13", _
                                                "111 B/BC Volt. Harmonic 15", "112 B/BC Volt. Harmonic 17", "113 B/BC Volt. Harmonic 19", "114 B/BC Volt. Harmonic 21", "115 B/BC Volt. Harmonic 23", _
                                                "116 B/BC Volt. Harmonic 25", "117 B/BC Volt. Harmonic 27", "118 B/BC Volt. Harmonic 29", "119 B/BC Volt. Harmonic 31", "120 C/CA Volt. Harmonic 3", _
                                                "121 C/CA Volt. Harmonic 5", "122 C/CA Volt. Harmonic 7", "123 C/CA Volt. Harmonic 9", "124 C/CA Volt. Harmonic 11", "125 C/CA Volt. Harmonic 13", _
                                                "126 C/CA Volt. Harmonic 15", "127 C/CA Volt. Harmonic 17", "128 C/CA Volt. Harmonic 19", "129 C/CA Volt. Harmonic 21", "130 C/CA Volt. Harmonic 23", _
                                                "131 C/CA Volt. Harmonic 25", "132 C/CA Volt. Harmonic 27", "133 C/CA Volt. Harmonic 29", "134 C/CA Volt. Harmonic 31", "135 A/AB Current. Harmonic 3", _
                                                "136 A/AB Current. Harmonic 5", "137 A/AB Current. Harmonic 7", "138 A/AB Current. Harmonic 9", "139 A/AB Current. Harmonic 11", "140 A/AB Current. Harmonic 13", _
                                                "141 A/AB Current. Harmonic 15", "142 A/AB Current. Harmonic 17", "143 A/AB Current. Harmonic 19", "144 A/AB Current. Harmonic 21", "145 A/AB Current. Harmonic 23", _
                                                "146 A/AB Current. Harmonic 25", "147 A/AB Current. Harmonic 27", "148 A/AB Current. Harmonic 29", "149 A/AB Current. Harmonic 31", "150 B/BC Current. Harmonic 3", _
                                                "151 B/BC Current. Harmonic 5", "152 B/BC Current. Harmonic 7", "153 B/BC Current. Harmonic 9", "154 B/BC Current. Harmonic 11", "155 B/BC Current. Harmonic 13", _
                                                "156 B/BC Current. Harmonic 15", "157 B/BC Current. Harmonic 17", "158 B/BC Current. Harmonic 19", "159 B/BC Current. Harmonic 21", "160 B/BC Current. Harmonic 23", _
                                                "161 B/BC Current. Harmonic 25", "162 B/BC Current. Harmonic 27", "163 B/BC Current. Harmonic 29", "164 B/BC Current. Harmonic 31", "165 C/CA Current. Harmonic 3", _
                                                "166 C/CA Current. Harmonic 5", "167 C/CA Current. Harmonic 7", "168 C/CA Current. Harmonic 9", "169 C/CA Current. Harmonic 11", "170 C/CA Current. Harmonic 13", _
                                                "171 C/CA Current. Harmonic 15", "172 C/CA Current. Harmonic 17", "173 C/CA Current. Harmonic 19", "174 C/CA Current. Harmonic 21", "175 C/CA Current. Harmonic 23", _
                                                "176 C/CA Current. Harmonic 25", "177 C/CA Current. Harmonic 27", "178 C/CA Current. Harmonic 29", "179 C/CA Current. Harmonic 31"}


    ''' <summary>
    ''' Reduced Chinese list over the same 180 positions: entries 0 to 4, 7, 25, 26 and 90 to 179
    ''' read 保留, and every other entry matches Def_XY_HGM9420N_Str_C word for word. Only the text
    ''' changes, so an index valid in one list stays valid in the other. Choosing this list shows
    ''' reserved labels in place of the alarm groups, the output port, the active and reactive
    ''' percentages and all harmonic items.
    ''' </summary>
    Public Def_XY_HGM9420N_Str_RC() As Object = {"000 保留", "001 保留", "002 保留", "003 保留", "004 保留", _
                                                 "005 输入口", "006 保留", "007 保留", "008 保留", "009 发电UAB", _
                                                 "010 发电UBC", "011 发电UCA", "012 发电UA", "013 发电UB", "014 发电UC", _
                                                 "015 发电UA相位", "016 发电UB相位", "017 发电UC相位", "018 发电频率", "019 保留", _
                                                 "020 保留", "021 保留", "022 A相电流", "023 B相电流", "024 C相电流", _
                                                 "025 保留", "026 保留", "027 保留", "028 保留", "029 保留", _
                                                 "030 交流输入方式", "031 保留", "032 保留", "033 保留", "034 保留", "035 A相有功功率L", _
                                                 "036 A相有功功率H", "037 B相有功功率L", "038 B相有功功率H", "039 C相有功功率L", "040 C相有功功率H", _
                                                 "041 总有功功率L", "042 总有功功率H", "043 A相无功功率L", "044 A相无功功率H", "045 B相无功功率L", _
                                                 "046 B相无功功率H", "047 C相无功功率L", "048 C相无功功率H", "049 总无功功率L", "050 总无功功率H", _
                                                 "051 A相视在功率L", "052 A相视在功率H", "053 B相视在功率L", "054 B相视在功率H", "055 C相视在功率L", _
                                                 "056 C相视在功率H", "057 总视在功率L", "058 总视在功率H", "059 A相功率因数", "060 B相功率因数", _
                                                 "061 C相功率因数", "062 平均功率因数", "063 A相电压谐波畸变率", "064 B相电压谐波畸变率", "065 C相电压谐波畸变率", _
                                                 "066 A相电流谐波畸变率", "067 B相电流谐波畸变率", "068 C相电流谐波畸变率", "069 累计有功电能L", "070 累计有功电能H", _
                                                 "071 累计无功电能L", "072 累计无功电能H", "073 控制器型号", "074 控制器软件版本", "075 控制器硬件版本", _
                                                 "076 发布年", "077 发布月", "078 发布日", "079 保留", "080 保留", _
                                                 "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", _
                                                 "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", _
                                                 "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", _
                                                 "096 保留", "097 保留", "098 保留", "099 保留", "100 保留", _
                                                 "101 保留", "102 保留", "103 保留", "104 保留", "105 保留", _
                                                 "106 保留", "107 保留", "108 保留", "109 保留", "110 保留", _
                                                 "111 保留", "112 保留", "113 保留", "114 保留", "115 保留", _
                                                 "116 保留", "117 保留", "118 保留", "119 保留", "120 保留", _
                                                 "121 保留", "122 保留", "123 保留", "124 保留", "125 保留", _
                                                 "126 保留", "127 保留", "128 保留", "129 保留", "130 保留", _
                                                 "131 保留", "132 保留", "133 保留", "134 保留", "135 保留", _
                                                 "136 保留", "137 保留", "138 保留", "139 保留", "140 保留", _
                                                 "141 保留", "142 保留", "143 保留", "144 保留", "145 保留", _
                                                 "146 保留", "147 保留", "148 保留", "149 保留", "150 保留", _
                                                 "151 保留", "152 保留", "153 保留", "154 保留", "155 保留", _
                                                 "156 保留", "157 保留", "158 保留", "159 保留", "160 保留", _
                                                 "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", _
                                                 "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", _
                                                 "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", _
                                                 "176 保留", "177 保留", "178 保留", "179 保留"}

    ''' <summary>
    ''' English counterpart of Def_XY_HGM9420N_Str_RC, with Reserved at exactly the same positions
    ''' (0 to 4, 7, 25, 26, 90 to 179). The four lists thus form a choice of language and of full or
    ''' reduced set over one shared index. As with the other lists, 179 is the last valid index, and
    ''' reading index 180 raises IndexOutOfRangeException.
    ''' </summary>
    Public Def_XY_HGM9420N_Str_RE() As Object = {"000 Reserved", "001 Reserved", "002 Reserved", "003 Reserved", "004 Reserved", _
                                                 "005 input port", "006 Reserved", "007 Reserved", "008 Reserved", "009 Gen UAB", _
                                                 "010 Gen UBC", "011 Gen UCA", "012 Gen UA", "013 Gen UB", "014 Gen UC", _
                                                 "015 Gen UA Phase", "016 Gen UB Phase", "017 Gen UC Phase", "018 Gen Frequency", "019 Reserved", _
                                                 "020 Reserved", "021 Reserved", "022 IA", "023 IB", "024 IC", _
                                                 "025 Reserved", "026 Reserved", "027 Reserved", "028 Reserved", "029 Reserved", _
                                                 "030 AC Input Method", "031 Reserved", "032 Reserved", "033 Reserved", "034 Reserved", "035 A Phase Active Power Low", _
                                                 "036 A Phase Active Power High", "037 B Phase Active Power Low", "038 B Phase Active Power High", "039 C Phase Active Power Low", "040 C Phase Active Power High", _
                                                 "041 Total Active Power Low", "042 Total Active Power High", "043 A Phase Reactive Power Low", "044 A Phase Reactive Power High", "045 B Phase Reactive Power Low", _
                                                 "046 B Phase Reactive Power High", "047 C Phase Reactive Power Low", "048 C Phase Reactive Power High", "049 Total Reactive  Power Low", "050 Total Reactive  Power High", _
                                                 "051 A Phase Apparent Power Low", "052 A Phase Apparent Power High", "053 B Phase Apparent Power Low", "054 B Phase Apparent Power High", "055 C Phase Apparent Power Low", _
                                                 "056 C Phase Apparent Power High", "057 Total Apparent Power Low", "058 Total Apparent Power High", "059 A Phase Power Factor", "060 B Phase Power Factor", _
                                                 "061 C Phase Power Factor", "062 Average Power Factor", "063 A Phase Vol harmonic distort", "064 B Phase Vol harmonic distort", "065 C Phase Vol harmonic distort", _
                                                 "066 A Phase Cur harmonic distort", "067 B Phase Cur harmonic distort", "068 C Phase Cur harmonic distort", "069 Total Active Energy Low", "070 Total Active Energy High", _
                                                 "071 Total Reactive Energy Low", "072 Total Reactive Energy High", "073 Controller Model", "074 Controller Software Version", "075 Controller Hardware Version", _
                                                 "076 Controller Release Time(Year)", "077 Controller Release Time(Month)", "078 Controller Release Time(Day)", "079 Reserved", "080 Reserved", _
                                                 "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", _
                                                 "086 Reserved", "087 Reserved", "088 Reserved", "089 Reserved", "090 Reserved", _
                                                 "091 Reserved", "092 Reserved", "093 Reserved", "094 Reserved", "095 Reserved", _
                                                 "096 Reserved", "097 Reserved", "098 Reserved", "099 Reserved", "100 Reserved", _
                                                 "101 Reserved", "102 Reserved", "103 Reserved", "104 Reserved", "105 Reserved", _
                                                 "106 Reserved", "107 Reserved", "108 Reserved", "109 Reserved", "110 Reserved", _
                                                 "111 Reserved", "112 Reserved", "113 Reserved", "114 Reserved", "115 Reserved", _
                                                 "116 Reserved", "117 Reserved", "118 Reserved", "119 Reserved", "120 Reserved", _
                                                 "121 Reserved", "122 Reserved", "123 Reserved", "124 Reserved", "125 Reserved", _
                                                 "126 Reserved", "127 Reserved", "128 Reserved", "129 Reserved", "130 Reserved", _
                                                 "131 Reserved", "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", _
                                                 "136 Reserved", "137 Reserved", "138 Reserved", "139 Reserved", "140 Reserved", _
                                                 "141 Reserved", "142 Reserved", "143 Reserved", "144 Reserved", "145 Reserved", _
                                                 "146 Reserved", "147 Reserved", "148 Reserved", "149 Reserved", "150 Reserved", _
                                                 "151 Reserved", "152 Reserved", "153 Reserved", "154 Reserved", "155 Reserved", _
                                                 "156 Reserved", "157 Reserved", "158 Reserved", "159 Reserved", "160 Reserved", _
                                                 "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", _
                                                 "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", "170 Reserved", _
                                                 "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", _
                                                 "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved"}
End Module
