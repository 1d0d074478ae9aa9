Option Strict Off
Option Explicit On
''' <summary>
''' Holds Win32 error-code constants and one routine, G_GetWinErrMsg. The routine reads the calling
''' thread's last error code and leaves two results in module-level fields: the raw code and a
''' Japanese message. Because this is a Module, its members are shared and can be reached from
''' anywhere in the namespace without qualification. Callers run G_GetWinErrMsg and then read
''' G_lngLastErr and G_strLastErrMsg.
''' </summary>
Module mdlAPIErr

	''' <summary>
	''' These EPT_S constants share one numeric space with the ERROR_, RPC_S and RPC_X groups, and
	''' the lookup below matches on value alone. If a new constant reuses a value that already
	''' exists, that value maps to whichever Case comes first. For example, 1751 to 1753 sit among
	''' the RPC codes, and 1899 sits next to 1898.
	''' </summary>
	Public Const EPT_S_CANT_CREATE As Short = 1899
	''' <summary>
	''' With 1751, 1752 and 1753, the endpoint constants exactly fill the gap between
	''' RPC_S_UNKNOWN_AUTHZ_SERVICE at 1750 and RPC_S_NOTHING_TO_EXPORT at 1754. In the lookup, a
	''' last error of 1750 or 1754 reaches an RPC Case and leaves an empty message. A last error of
	''' 1751, 1752 or 1753 stops at one of the first four Cases of the Select and leaves Japanese
	''' text. A new constant given one of these three values would not change their messages,
	''' because the endpoint Cases come first.
	''' </summary>
	Public Const EPT_S_CANT_PERFORM_OP As Short = 1752
	Public Const EPT_S_INVALID_ENTRY As Short = 1751
	Public Const EPT_S_NOT_REGISTERED As Short = 1753
	''' <summary>
	''' The ERROR_ constants are listed alphabetically, not in numeric order. The lookup does not
	''' depend on that order unless two constants share a value. They are typed Short, which holds
	''' -32768 to 32767. Every code here fits: the largest is 6118 and the smallest positive is 1. A
	''' code above 32767 would need Integer, as the severity masks further down use.
	''' </summary>
	Public Const ERROR_ACCESS_DENIED As Short = 5
	''' <summary>
	''' This constant is named in its Case, so the account-disabled text follows whatever value it
	''' holds. The codes around it are uneven: 1330 (ERROR_PASSWORD_EXPIRED) leaves an empty
	''' message, while 1331 here and 1332 (ERROR_NONE_MAPPED) both store text. A caller therefore
	''' cannot assume that neighbouring codes in one family all produce a message.
	''' </summary>
	Public Const ERROR_ACCOUNT_DISABLED As Short = 1331
	''' <summary>
	''' The Select matches 1793 through a bare number, not through this name, but the two values
	''' agree. So after G_GetWinErrMsg, the test G_lngLastErr = ERROR_ACCOUNT_EXPIRED is True
	''' exactly when the expired-account text was stored. The Short widens to Integer for that
	''' comparison, so no narrowing or conversion error can occur, whatever G_lngLastErr holds.
	''' </summary>
	Public Const ERROR_ACCOUNT_EXPIRED As Short = 1793
	Public Const ERROR_ACCOUNT_RESTRICTION As Short = 1327
	''' <summary>
	''' The lookup for 57 does not read this name. Its neighbours are matched through their names:
	''' ERROR_NETWORK_BUSY (54), ERROR_DEV_NOT_EXIST (55) and ERROR_BAD_NET_RESP (58) store text,
	''' but ERROR_TOO_MANY_CMDS (56) leaves an empty string. So of the five codes from 54 to 58,
	''' only 56 comes back without a message.
	''' </summary>
	Public Const ERROR_ADAP_HDW_ERR As Short = 57
	Public Const ERROR_ALIAS_EXISTS As Short = 1379
	Public Const ERROR_ALLOTTED_SPACE_EXCEEDED As Short = 1344
	Public Const ERROR_ALREADY_ASSIGNED As Short = 85
	''' <summary>
	''' 183 and ERROR_FILE_EXISTS at 80 are different codes with different Cases and different
	''' texts, though both report that something being created is already there. A caller that wants
	''' to treat them as one condition has to test G_lngLastErr against both values. Comparing
	''' G_strLastErrMsg with one fixed string would match only one of them.
	''' </summary>
	Public Const ERROR_ALREADY_EXISTS As Short = 183
	Public Const ERROR_ALREADY_RUNNING_LKG As Short = 1074
	Public Const ERROR_ALREADY_WAITING As Short = 1904
	Public Const ERROR_ARENA_TRASHED As Short = 7
	''' <summary>
	''' 534 sits directly below ERROR_PIPE_CONNECTED (535) and ERROR_PIPE_LISTENING (536), and all
	''' three store text. An off-by-one edit to any of these values would quietly move a message
	''' onto the wrong code. VB accepts two Case labels with the same value, so even a collision
	''' would compile, and the earlier label would take the code.
	''' </summary>
	Public Const ERROR_ARITHMETIC_OVERFLOW As Short = 534
	Public Const ERROR_ATOMIC_LOCKS_NOT_SUPPORTED As Short = 174
	''' <summary>
	''' The lower-case k is part of the identifier as declared. VB identifiers are not
	''' case-sensitive, so ERROR_AUTODATASEG_EXCEEDS_64K written elsewhere binds to this same
	''' constant, and its Case matches 199. The same holds for ERROR_ITERATED_DATA_EXCEEDS_64k
	''' further down, which matches 194.
	''' </summary>
	Public Const ERROR_AUTODATASEG_EXCEEDS_64k As Short = 199
	Public Const ERROR_BAD_ARGUMENTS As Short = 160
	Public Const ERROR_BAD_COMMAND As Short = 22
	Public Const ERROR_BAD_DESCRIPTOR_FORMAT As Short = 1361
	Public Const ERROR_BAD_DEV_TYPE As Short = 66
	''' <summary>
	''' Every value from 1200 to 1222 has a constant in this table. In the lookup, four of those
	''' twenty-three values leave an empty message: 1203 (ERROR_NO_NET_OR_BAD_PATH), 1207
	''' (ERROR_NOT_CONTAINER), 1219 (ERROR_SESSION_CREDENTIAL_CONFLICT) and 1222 (ERROR_NO_NETWORK).
	''' The other nineteen, including 1200 here, store text.
	''' </summary>
	Public Const ERROR_BAD_DEVICE As Short = 1200
	''' <summary>
	''' Six constants cover 2000 to 2005, in this numeric order: ERROR_INVALID_PIXEL_FORMAT, this
	''' one, ERROR_INVALID_WINDOW_STYLE, ERROR_METAFILE_NOT_SUPPORTED, ERROR_TRANSFORM_NOT_SUPPORTED
	''' and ERROR_CLIPPING_NOT_SUPPORTED. In the lookup, 2004 alone leaves an empty message and the
	''' other five store text. No Case covers 2006 to 2201, so those values go to Case Else.
	''' </summary>
	Public Const ERROR_BAD_DRIVER As Short = 2001
	Public Const ERROR_BAD_DRIVER_LEVEL As Short = 119
	Public Const ERROR_BAD_ENVIRONMENT As Short = 10
	Public Const ERROR_BAD_EXE_FORMAT As Short = 193
	Public Const ERROR_BAD_FORMAT As Short = 11
	Public Const ERROR_BAD_IMPERSONATION_LEVEL As Short = 1346
	Public Const ERROR_BAD_INHERITANCE_ACL As Short = 1340
	Public Const ERROR_BAD_LENGTH As Short = 24
	Public Const ERROR_BAD_LOGON_SESSION_STATE As Short = 1365
	Public Const ERROR_BAD_NET_NAME As Short = 67
	Public Const ERROR_BAD_NET_RESP As Short = 58
	Public Const ERROR_BAD_NETPATH As Short = 53
	Public Const ERROR_BAD_PATHNAME As Short = 161
	Public Const ERROR_BAD_PIPE As Short = 230
	Public Const ERROR_BAD_PROFILE As Short = 1206
	Public Const ERROR_BAD_PROVIDER As Short = 1204
	Public Const ERROR_BAD_REM_ADAP As Short = 60
	Public Const ERROR_BAD_THREADID_ADDR As Short = 159
	Public Const ERROR_BAD_TOKEN_TYPE As Short = 1349
	Public Const ERROR_BAD_UNIT As Short = 20
	''' <summary>
	''' Above 2005 the table has only four values: 2202 here, 2250 (ERROR_NOT_CONNECTED), 2401
	''' (ERROR_OPEN_FILES) and 2404 (ERROR_DEVICE_IN_USE). Only 2250 maps to an empty message. Every
	''' other value from 2006 to 2999 has no Case and ends in Case Else, which also gives an empty
	''' message. So for 2250 the stored result looks the same as for an unlisted code.
	''' </summary>
	Public Const ERROR_BAD_USERNAME As Short = 2202
	Public Const ERROR_BAD_VALIDATION_CLASS As Short = 1348
	Public Const ERROR_BADDB As Short = 1009
	Public Const ERROR_BADKEY As Short = 1010
	Public Const ERROR_BEGINNING_OF_MEDIA As Short = 1102
	Public Const ERROR_BOOT_ALREADY_ACCEPTED As Short = 1076
	Public Const ERROR_BROKEN_PIPE As Short = 109
	''' <summary>
	''' Three buffer-size codes are kept apart: 111 here, ERROR_INSUFFICIENT_BUFFER at 122 and
	''' ERROR_MORE_DATA at 234. Each has its own Case and its own text. A caller that retries with a
	''' larger buffer should use G_lngLastErr to decide which one occurred, because the stored texts
	''' are Japanese prose with no fixed format to parse.
	''' </summary>
	Public Const ERROR_BUFFER_OVERFLOW As Short = 111
	Public Const ERROR_BUS_RESET As Short = 1111
	Public Const ERROR_BUSY As Short = 170
	Public Const ERROR_BUSY_DRIVE As Short = 142
	Public Const ERROR_CALL_NOT_IMPLEMENTED As Short = 120
	Public Const ERROR_CAN_NOT_COMPLETE As Short = 1003
	''' <summary>
	''' The seven values 4000 to 4006 are scattered across the alphabetical list:
	''' ERROR_WINS_INTERNAL 4000, this one 4001, ERROR_STATIC_INIT 4002, ERROR_INC_BACKUP 4003,
	''' ERROR_FULL_BACKUP 4004, ERROR_REC_NON_EXISTENT 4005 and ERROR_RPL_NOT_ALLOWED 4006. In the
	''' lookup, 4002, 4005 and 4006 leave an empty message and the other four store text.
	''' </summary>
	Public Const ERROR_CAN_NOT_DEL_LOCAL_WINS As Short = 4001
	Public Const ERROR_CANCEL_VIOLATION As Short = 173
	Public Const ERROR_CANNOT_COPY As Short = 266
	Public Const ERROR_CANNOT_FIND_WND_CLASS As Short = 1407
	Public Const ERROR_CANNOT_IMPERSONATE As Short = 1368
	Public Const ERROR_CANNOT_MAKE As Short = 82
	Public Const ERROR_CANNOT_OPEN_PROFILE As Short = 1205
	Public Const ERROR_CANT_ACCESS_DOMAIN_INFO As Short = 1351
	Public Const ERROR_CANT_DISABLE_MANDATORY As Short = 1310
	Public Const ERROR_CANT_OPEN_ANONYMOUS As Short = 1347
	Public Const ERROR_CANTOPEN As Short = 1011
	Public Const ERROR_CANTREAD As Short = 1012
	Public Const ERROR_CANTWRITE As Short = 1013
	Public Const ERROR_CHILD_MUST_BE_VOLATILE As Short = 1021
	Public Const ERROR_CHILD_NOT_COMPLETE As Short = 129
	Public Const ERROR_CHILD_WINDOW_MENU As Short = 1436
	Public Const ERROR_CIRCULAR_DEPENDENCY As Short = 1059
	Public Const ERROR_CLASS_ALREADY_EXISTS As Short = 1410
	Public Const ERROR_CLASS_DOES_NOT_EXIST As Short = 1411
	Public Const ERROR_CLASS_HAS_WINDOWS As Short = 1412
	Public Const ERROR_CLIPBOARD_NOT_OPEN As Short = 1418
	Public Const ERROR_CLIPPING_NOT_SUPPORTED As Short = 2005
	Public Const ERROR_CONNECTION_UNAVAIL As Short = 1201
	Public Const ERROR_CONTROL_ID_NOT_FOUND As Short = 1421
	Public Const ERROR_COUNTER_TIMEOUT As Short = 1121
	Public Const ERROR_CRC As Short = 23
	Public Const ERROR_CURRENT_DIRECTORY As Short = 16
	Public Const ERROR_DATABASE_DOES_NOT_EXIST As Short = 1065
	Public Const ERROR_DC_NOT_FOUND As Short = 1425
	Public Const ERROR_DEPENDENT_SERVICES_RUNNING As Short = 1051
	Public Const ERROR_DESTROY_OBJECT_OF_OTHER_THREAD As Short = 1435
	Public Const ERROR_DEV_NOT_EXIST As Short = 55
	Public Const ERROR_DEVICE_ALREADY_REMEMBERED As Short = 1202
	Public Const ERROR_DEVICE_IN_USE As Short = 2404
	Public Const ERROR_DEVICE_NOT_PARTITIONED As Short = 1107
	Public Const ERROR_DIR_NOT_EMPTY As Short = 145
	Public Const ERROR_DIR_NOT_ROOT As Short = 144
	Public Const ERROR_DIRECT_ACCESS_HANDLE As Short = 130
	Public Const ERROR_DIRECTORY As Short = 267
	Public Const ERROR_DISCARDED As Short = 157
	Public Const ERROR_DISK_CHANGE As Short = 107
	Public Const ERROR_DISK_CORRUPT As Short = 1393
	''' <summary>
	''' Two codes report a full disk: 112 here and ERROR_HANDLE_DISK_FULL at 39. Both have Cases
	''' with text, but the wording differs. Code that reacts to a full disk must test G_lngLastErr
	''' for both values rather than look for a single message.
	''' </summary>
	Public Const ERROR_DISK_FULL As Short = 112
	Public Const ERROR_DISK_OPERATION_FAILED As Short = 1127
	Public Const ERROR_DISK_RECALIBRATE_FAILED As Short = 1126
	Public Const ERROR_DISK_RESET_FAILED As Short = 1128
	Public Const ERROR_DLL_INIT_FAILED As Short = 1114
	Public Const ERROR_DOMAIN_EXISTS As Short = 1356
	Public Const ERROR_DOMAIN_LIMIT_EXCEEDED As Short = 1357
	Public Const ERROR_DOMAIN_TRUST_INCONSISTENT As Short = 1810
	Public Const ERROR_DRIVE_LOCKED As Short = 108
	Public Const ERROR_DUP_DOMAINNAME As Short = 1221
	Public Const ERROR_DUP_NAME As Short = 52
	Public Const ERROR_DUPLICATE_SERVICE_NAME As Short = 1078
	Public Const ERROR_DYNLINK_FROM_INVALID_RING As Short = 196
	''' <summary>
	''' 994 begins a run of consecutive codes. From 994 to 997 (this one, ERROR_OPERATION_ABORTED,
	''' ERROR_IO_INCOMPLETE and ERROR_IO_PENDING) the lookup stores text. 998 (ERROR_NOACCESS) and
	''' 999 (ERROR_SWAPERROR) store an empty string. Nothing is declared at 1000, so that value
	''' reaches Case Else.
	''' </summary>
	Public Const ERROR_EA_ACCESS_DENIED As Short = 994
	Public Const ERROR_EA_FILE_CORRUPT As Short = 276
	Public Const ERROR_EA_LIST_INCONSISTENT As Short = 255
	Public Const ERROR_EA_TABLE_FULL As Short = 277
	Public Const ERROR_EAS_DIDNT_FIT As Short = 275
	Public Const ERROR_EAS_NOT_SUPPORTED As Short = 282
	''' <summary>
	''' Every value from 1100 to 1132 has a constant here, mostly tape, disk and device codes. In
	''' the lookup, six of those thirty-three leave an empty message: 1103, 1105, 1110, 1115, 1118
	''' and 1130. For example, 1110 (ERROR_MEDIA_CHANGED) gives an empty string, while 1111
	''' (ERROR_BUS_RESET) gives text.
	''' </summary>
	Public Const ERROR_END_OF_MEDIA As Short = 1100
	Public Const ERROR_ENVVAR_NOT_FOUND As Short = 203
	Public Const ERROR_EOM_OVERFLOW As Short = 1129
	''' <summary>
	''' The event-log codes run from 1500 to 1503, and all four store text. No constant lies between
	''' 1504 and 1699, so any last error in that span passes every Case and ends in Case Else with
	''' an empty message.
	''' </summary>
	Public Const ERROR_EVENTLOG_CANT_START As Short = 1501
	Public Const ERROR_EVENTLOG_FILE_CHANGED As Short = 1503
	Public Const ERROR_EVENTLOG_FILE_CORRUPT As Short = 1500
	Public Const ERROR_EXCEPTION_IN_SERVICE As Short = 1064
	Public Const ERROR_EXCL_SEM_ALREADY_OWNED As Short = 101
	Public Const ERROR_EXE_MARKED_INVALID As Short = 192
	Public Const ERROR_EXTENDED_ERROR As Short = 1208
	Public Const ERROR_FAIL_I24 As Short = 83
	Public Const ERROR_FAILED_SERVICE_CONTROLLER_CONNECT As Short = 1063
	Public Const ERROR_FILE_CORRUPT As Short = 1392
	Public Const ERROR_FILE_EXISTS As Short = 80
	Public Const ERROR_FILE_INVALID As Short = 1006
	Public Const ERROR_FILE_NOT_FOUND As Short = 2
	Public Const ERROR_FILEMARK_DETECTED As Short = 1101
	Public Const ERROR_FILENAME_EXCED_RANGE As Short = 206
	Public Const ERROR_FLOPPY_BAD_REGISTERS As Short = 1125
	''' <summary>
	''' The floppy codes run from 1122 to 1125: ID_MARK_NOT_FOUND 1122, WRONG_CYLINDER 1123,
	''' UNKNOWN_ERROR 1124 and BAD_REGISTERS 1125, all storing text. Their Cases appear in a
	''' slightly different order from these declarations. That has no effect, because no two of the
	''' values are equal.
	''' </summary>
	Public Const ERROR_FLOPPY_ID_MARK_NOT_FOUND As Short = 1122
	Public Const ERROR_FLOPPY_UNKNOWN_ERROR As Short = 1124
	Public Const ERROR_FLOPPY_WRONG_CYLINDER As Short = 1123
	Public Const ERROR_FULL_BACKUP As Short = 4004
	Public Const ERROR_FULLSCREEN_MODE As Short = 1007
	Public Const ERROR_GEN_FAILURE As Short = 31
	Public Const ERROR_GENERIC_NOT_MAPPED As Short = 1360
	Public Const ERROR_GROUP_EXISTS As Short = 1318
	Public Const ERROR_HANDLE_DISK_FULL As Short = 39
	Public Const ERROR_HANDLE_EOF As Short = 38
	Public Const ERROR_HOOK_NEEDS_HMOD As Short = 1428
	Public Const ERROR_HOOK_NOT_INSTALLED As Short = 1431
	Public Const ERROR_HOTKEY_ALREADY_REGISTERED As Short = 1409
	Public Const ERROR_HOTKEY_NOT_REGISTERED As Short = 1419
	Public Const ERROR_HWNDS_HAVE_DIFF_PARENT As Short = 1441
	Public Const ERROR_ILL_FORMED_PASSWORD As Short = 1324
	Public Const ERROR_INC_BACKUP As Short = 4003
	Public Const ERROR_INFLOOP_IN_RELOC_CHAIN As Short = 202
	Public Const ERROR_INSUFFICIENT_BUFFER As Short = 122
	Public Const ERROR_INTERNAL_DB_CORRUPTION As Short = 1358
	Public Const ERROR_INTERNAL_DB_ERROR As Short = 1383
	Public Const ERROR_INTERNAL_ERROR As Short = 1359
	Public Const ERROR_INVALID_ACCEL_HANDLE As Short = 1403
	Public Const ERROR_INVALID_ACCESS As Short = 12
	Public Const ERROR_INVALID_ACCOUNT_NAME As Short = 1315
	Public Const ERROR_INVALID_ACL As Short = 1336
	Public Const ERROR_INVALID_ADDRESS As Short = 487
	Public Const ERROR_INVALID_AT_INTERRUPT_TIME As Short = 104
	Public Const ERROR_INVALID_BLOCK As Short = 9
	Public Const ERROR_INVALID_BLOCK_LENGTH As Short = 1106
	Public Const ERROR_INVALID_CATEGORY As Short = 117
	Public Const ERROR_INVALID_COMBOBOX_MESSAGE As Short = 1422
	Public Const ERROR_INVALID_COMPUTERNAME As Short = 1210
	Public Const ERROR_INVALID_CURSOR_HANDLE As Short = 1402
	Public Const ERROR_INVALID_DATA As Short = 13
	Public Const ERROR_INVALID_DATATYPE As Short = 1804
	Public Const ERROR_INVALID_DOMAIN_ROLE As Short = 1354
	Public Const ERROR_INVALID_DOMAIN_STATE As Short = 1353
	Public Const ERROR_INVALID_DOMAINNAME As Short = 1212
	Public Const ERROR_INVALID_DRIVE As Short = 15
	Public Const ERROR_INVALID_DWP_HANDLE As Short = 1405
	Public Const ERROR_INVALID_EA_HANDLE As Short = 278
	Public Const ERROR_INVALID_EA_NAME As Short = 254
	Public Const ERROR_INVALID_EDIT_HEIGHT As Short = 1424
	Public Const ERROR_INVALID_ENVIRONMENT As Short = 1805
	Public Const ERROR_INVALID_EVENT_COUNT As Short = 151
	Public Const ERROR_INVALID_EVENTNAME As Short = 1211
	Public Const ERROR_INVALID_EXE_SIGNATURE As Short = 191
	Public Const ERROR_INVALID_FILTER_PROC As Short = 1427
	Public Const ERROR_INVALID_FLAG_NUMBER As Short = 186
	Public Const ERROR_INVALID_FLAGS As Short = 1004
	Public Const ERROR_INVALID_FORM_NAME As Short = 1902
	Public Const ERROR_INVALID_FORM_SIZE As Short = 1903
	''' <summary>
	''' At 1, this is the smallest positive code listed. In the lookup, codes 1 to 7 all store text,
	''' and 8 (ERROR_NOT_ENOUGH_MEMORY) is the first that stores an empty string.
	''' </summary>
	Public Const ERROR_INVALID_FUNCTION As Short = 1
	Public Const ERROR_INVALID_GROUP_ATTRIBUTES As Short = 1345
	Public Const ERROR_INVALID_GROUPNAME As Short = 1209
	Public Const ERROR_INVALID_GW_COMMAND As Short = 1443
	Public Const ERROR_INVALID_HANDLE As Short = 6
	Public Const ERROR_INVALID_HOOK_FILTER As Short = 1426
	Public Const ERROR_INVALID_HOOK_HANDLE As Short = 1404
	Public Const ERROR_INVALID_ICON_HANDLE As Short = 1414
	Public Const ERROR_INVALID_ID_AUTHORITY As Short = 1343
	Public Const ERROR_INVALID_INDEX As Short = 1413
	Public Const ERROR_INVALID_LB_MESSAGE As Short = 1432
	Public Const ERROR_INVALID_LEVEL As Short = 124
	Public Const ERROR_INVALID_LIST_FORMAT As Short = 153
	Public Const ERROR_INVALID_LOGON_HOURS As Short = 1328
	Public Const ERROR_INVALID_LOGON_TYPE As Short = 1367
	Public Const ERROR_INVALID_MEMBER As Short = 1388
	Public Const ERROR_INVALID_MENU_HANDLE As Short = 1401
	Public Const ERROR_INVALID_MESSAGE As Short = 1002
	Public Const ERROR_INVALID_MESSAGEDEST As Short = 1218
	Public Const ERROR_INVALID_MESSAGENAME As Short = 1217
	Public Const ERROR_INVALID_MINALLOCSIZE As Short = 195
	Public Const ERROR_INVALID_MODULETYPE As Short = 190
	Public Const ERROR_INVALID_MSGBOX_STYLE As Short = 1438
	Public Const ERROR_INVALID_NAME As Short = 123
	Public Const ERROR_INVALID_NETNAME As Short = 1214
	Public Const ERROR_INVALID_ORDINAL As Short = 182
	Public Const ERROR_INVALID_OWNER As Short = 1307
	Public Const ERROR_INVALID_PARAMETER As Short = 87
	Public Const ERROR_INVALID_PASSWORD As Short = 86
	Public Const ERROR_INVALID_PASSWORDNAME As Short = 1216
	Public Const ERROR_INVALID_PIXEL_FORMAT As Short = 2000
	Public Const ERROR_INVALID_PRIMARY_GROUP As Short = 1308
	Public Const ERROR_INVALID_PRINTER_COMMAND As Short = 1803
	Public Const ERROR_INVALID_PRINTER_NAME As Short = 1801
	Public Const ERROR_INVALID_PRINTER_STATE As Short = 1906
	''' <summary>
	''' Every value from 1800 to 1816 is declared, and one of them, 1806, belongs to the RPC group.
	''' In the lookup, 1800 to 1805, 1810 and 1812 to 1815 store text. 1806 to 1809, 1811 and 1816
	''' store an empty string. So a last error of 1805 reads as a message, but 1806 right after it
	''' does not.
	''' </summary>
	Public Const ERROR_INVALID_PRIORITY As Short = 1800
	Public Const ERROR_INVALID_SCROLLBAR_RANGE As Short = 1448
	Public Const ERROR_INVALID_SECURITY_DESCR As Short = 1338
	Public Const ERROR_INVALID_SEGDPL As Short = 198
	Public Const ERROR_INVALID_SEGMENT_NUMBER As Short = 180
	Public Const ERROR_INVALID_SEPARATOR_FILE As Short = 1799
	Public Const ERROR_INVALID_SERVER_STATE As Short = 1352
	Public Const ERROR_INVALID_SERVICE_ACCOUNT As Short = 1057
	Public Const ERROR_INVALID_SERVICE_CONTROL As Short = 1052
	Public Const ERROR_INVALID_SERVICE_LOCK As Short = 1071
	Public Const ERROR_INVALID_SERVICENAME As Short = 1213
	Public Const ERROR_INVALID_SHARENAME As Short = 1215
	Public Const ERROR_INVALID_SHOWWIN_COMMAND As Short = 1449
	Public Const ERROR_INVALID_SID As Short = 1337
	Public Const ERROR_INVALID_SIGNAL_NUMBER As Short = 209
	Public Const ERROR_INVALID_SPI_VALUE As Short = 1439
	Public Const ERROR_INVALID_STACKSEG As Short = 189
	Public Const ERROR_INVALID_STARTING_CODESEG As Short = 188
	Public Const ERROR_INVALID_SUB_AUTHORITY As Short = 1335
	Public Const ERROR_INVALID_TARGET_HANDLE As Short = 114
	Public Const ERROR_INVALID_THREAD_ID As Short = 1444
	Public Const ERROR_INVALID_TIME As Short = 1901
	''' <summary>
	''' Every value from 1784 to 1799 has a constant. All are ERROR_ constants except
	''' RPC_S_CALL_IN_PROGRESS at 1791. In the lookup, 1786, 1790, 1791 and 1796 leave an empty
	''' message and the other twelve store text. 1788 is one of the two texts split over three lines
	''' with line feeds.
	''' </summary>
	Public Const ERROR_INVALID_USER_BUFFER As Short = 1784
	Public Const ERROR_INVALID_VERIFY_SWITCH As Short = 118
	''' <summary>
	''' Every value from 1400 to 1449 has a constant here, most of them window-manager codes. In the
	''' lookup, six of those fifty leave an empty message: 1406, 1433, 1442, 1445, 1446 and 1447.
	''' The other forty-four, including 1400, store text.
	''' </summary>
	Public Const ERROR_INVALID_WINDOW_HANDLE As Short = 1400
	Public Const ERROR_INVALID_WINDOW_STYLE As Short = 2002
	Public Const ERROR_INVALID_WORKSTATION As Short = 1329
	Public Const ERROR_IO_DEVICE As Short = 1117
	Public Const ERROR_IO_INCOMPLETE As Short = 996
	''' <summary>
	''' The routine handles 997 like any other listed code. It stores the raw value and a text, and
	''' it does not tell pending work apart from failure. Whether 997 counts as an error is up to
	''' the caller, which can test G_lngLastErr = ERROR_IO_PENDING before deciding to show the
	''' message.
	''' </summary>
	Public Const ERROR_IO_PENDING As Short = 997
	Public Const ERROR_IOPL_NOT_ENABLED As Short = 197
	Public Const ERROR_IRQ_BUSY As Short = 1119
	Public Const ERROR_IS_JOIN_PATH As Short = 147
	Public Const ERROR_IS_JOIN_TARGET As Short = 133
	Public Const ERROR_IS_JOINED As Short = 134
	Public Const ERROR_IS_SUBST_PATH As Short = 146
	Public Const ERROR_IS_SUBST_TARGET As Short = 149
	Public Const ERROR_IS_SUBSTED As Short = 135
	Public Const ERROR_ITERATED_DATA_EXCEEDS_64k As Short = 194
	''' <summary>
	''' The JOIN and SUBST codes cover 133 to 149 with no gap. In the lookup, three of them leave an
	''' empty message: 136 (ERROR_NOT_JOINED), 139 (ERROR_SUBST_TO_SUBST) and 141
	''' (ERROR_SUBST_TO_JOIN). Their neighbours 137, 138 and 140 store text.
	''' </summary>
	Public Const ERROR_JOIN_TO_JOIN As Short = 138
	Public Const ERROR_JOIN_TO_SUBST As Short = 140
	Public Const ERROR_JOURNAL_HOOK_SET As Short = 1430
	Public Const ERROR_KEY_DELETED As Short = 1018
	Public Const ERROR_KEY_HAS_CHILDREN As Short = 1020
	Public Const ERROR_LABEL_TOO_LONG As Short = 154
	Public Const ERROR_LAST_ADMIN As Short = 1322
	Public Const ERROR_LB_WITHOUT_TABSTOPS As Short = 1434
	Public Const ERROR_LISTBOX_ID_NOT_FOUND As Short = 1416
	Public Const ERROR_LM_CROSS_ENCRYPTION_REQUIRED As Short = 1390
	Public Const ERROR_LOCAL_USER_SESSION_KEY As Short = 1303
	Public Const ERROR_LOCK_FAILED As Short = 167
	Public Const ERROR_LOCK_VIOLATION As Short = 33
	Public Const ERROR_LOCKED As Short = 212
	Public Const ERROR_LOG_FILE_FULL As Short = 1502
	Public Const ERROR_LOGON_FAILURE As Short = 1326
	Public Const ERROR_LOGON_NOT_GRANTED As Short = 1380
	Public Const ERROR_LOGON_SESSION_COLLISION As Short = 1366
	Public Const ERROR_LOGON_SESSION_EXISTS As Short = 1363
	Public Const ERROR_LOGON_TYPE_NOT_GRANTED As Short = 1385
	Public Const ERROR_LUIDS_EXHAUSTED As Short = 1334
	Public Const ERROR_MAPPED_ALIGNMENT As Short = 1132
	Public Const ERROR_MAX_THRDS_REACHED As Short = 164
	Public Const ERROR_MEDIA_CHANGED As Short = 1110
	Public Const ERROR_MEMBER_IN_ALIAS As Short = 1378
	Public Const ERROR_MEMBER_IN_GROUP As Short = 1320
	Public Const ERROR_MEMBER_NOT_IN_ALIAS As Short = 1377
	Public Const ERROR_MEMBER_NOT_IN_GROUP As Short = 1321
	Public Const ERROR_MEMBERS_PRIMARY_GROUP As Short = 1374
	Public Const ERROR_META_EXPANSION_TOO_LONG As Short = 208
	Public Const ERROR_METAFILE_NOT_SUPPORTED As Short = 2003
	Public Const ERROR_MOD_NOT_FOUND As Short = 126
	Public Const ERROR_MORE_DATA As Short = 234
	Public Const ERROR_MORE_WRITES As Short = 1120
	Public Const ERROR_MR_MID_NOT_FOUND As Short = 317
	Public Const ERROR_NEGATIVE_SEEK As Short = 131
	Public Const ERROR_NESTING_NOT_ALLOWED As Short = 215
	Public Const ERROR_NET_WRITE_FAULT As Short = 88
	Public Const ERROR_NETLOGON_NOT_STARTED As Short = 1792
	Public Const ERROR_NETNAME_DELETED As Short = 64
	Public Const ERROR_NETWORK_ACCESS_DENIED As Short = 65
	Public Const ERROR_NETWORK_BUSY As Short = 54
	''' <summary>
	''' At 6118, this is the largest positive code in the table. It still fits comfortably in Short.
	''' </summary>
	Public Const ERROR_NO_BROWSER_SERVERS_FOUND As Short = 6118
	Public Const ERROR_NO_DATA As Short = 232
	Public Const ERROR_NO_DATA_DETECTED As Short = 1104
	Public Const ERROR_NO_IMPERSONATION_TOKEN As Short = 1309
	Public Const ERROR_NO_INHERITANCE As Short = 1391
	Public Const ERROR_NO_LOG_SPACE As Short = 1019
	Public Const ERROR_NO_LOGON_SERVERS As Short = 1311
	Public Const ERROR_NO_MEDIA_IN_DRIVE As Short = 1112
	''' <summary>
	''' 18, like ERROR_NO_MORE_ITEMS at 259, marks the end of an enumeration rather than a broken
	''' call, but the routine still stores a message for it. The caller decides, by comparing
	''' G_lngLastErr, whether to treat it as an error and show that text.
	''' </summary>
	Public Const ERROR_NO_MORE_FILES As Short = 18
	Public Const ERROR_NO_MORE_ITEMS As Short = 259
	Public Const ERROR_NO_MORE_SEARCH_HANDLES As Short = 113
	Public Const ERROR_NO_NET_OR_BAD_PATH As Short = 1203
	Public Const ERROR_NO_NETWORK As Short = 1222
	Public Const ERROR_NO_PROC_SLOTS As Short = 89
	Public Const ERROR_NO_QUOTAS_FOR_ACCOUNT As Short = 1302
	Public Const ERROR_NO_SCROLLBARS As Short = 1447
	Public Const ERROR_NO_SECURITY_ON_OBJECT As Short = 1350
	Public Const ERROR_NO_SHUTDOWN_IN_PROGRESS As Short = 1116
	Public Const ERROR_NO_SIGNAL_SENT As Short = 205
	Public Const ERROR_NO_SPOOL_SPACE As Short = 62
	Public Const ERROR_NO_SUCH_ALIAS As Short = 1376
	Public Const ERROR_NO_SUCH_DOMAIN As Short = 1355
	Public Const ERROR_NO_SUCH_GROUP As Short = 1319
	Public Const ERROR_NO_SUCH_LOGON_SESSION As Short = 1312
	Public Const ERROR_NO_SUCH_MEMBER As Short = 1387
	Public Const ERROR_NO_SUCH_PACKAGE As Short = 1364
	Public Const ERROR_NO_SUCH_PRIVILEGE As Short = 1313
	Public Const ERROR_NO_SUCH_USER As Short = 1317
	Public Const ERROR_NO_SYSTEM_MENU As Short = 1437
	Public Const ERROR_NO_TOKEN As Short = 1008
	Public Const ERROR_NO_TRUST_LSA_SECRET As Short = 1786
	Public Const ERROR_NO_TRUST_SAM_ACCOUNT As Short = 1787
	Public Const ERROR_NO_UNICODE_TRANSLATION As Short = 1113
	Public Const ERROR_NO_USER_SESSION_KEY As Short = 1394
	Public Const ERROR_NO_VOLUME_LABEL As Short = 125
	Public Const ERROR_NO_WILDCARD_CHARACTERS As Short = 1417
	Public Const ERROR_NOACCESS As Short = 998
	Public Const ERROR_NOLOGON_INTERDOMAIN_TRUST_ACCOUNT As Short = 1807
	Public Const ERROR_NOLOGON_SERVER_TRUST_ACCOUNT As Short = 1809
	Public Const ERROR_NOLOGON_WORKSTATION_TRUST_ACCOUNT As Short = 1808
	Public Const ERROR_NON_MDICHILD_WINDOW As Short = 1445
	Public Const ERROR_NONE_MAPPED As Short = 1332
	''' <summary>
	''' The codes 1300 to 1310 are all declared. In the lookup, 1301, 1302, 1304 and 1309 leave an
	''' empty message, and the other seven store text. For example, 1300 here has text, but 1301
	''' (ERROR_SOME_NOT_MAPPED) right after it does not.
	''' </summary>
	Public Const ERROR_NOT_ALL_ASSIGNED As Short = 1300
	Public Const ERROR_NOT_CHILD_WINDOW As Short = 1442
	Public Const ERROR_NOT_CONNECTED As Short = 2250
	Public Const ERROR_NOT_CONTAINER As Short = 1207
	Public Const ERROR_NOT_DOS_DISK As Short = 26
	''' <summary>
	''' 8 here and ERROR_OUTOFMEMORY at 14 are separate memory codes. The lookup leaves an empty
	''' message for 8 but stores text for 14. A caller that shows only G_strLastErrMsg therefore
	''' shows nothing for 8.
	''' </summary>
	Public Const ERROR_NOT_ENOUGH_MEMORY As Short = 8
	Public Const ERROR_NOT_ENOUGH_QUOTA As Short = 1816
	Public Const ERROR_NOT_ENOUGH_SERVER_MEMORY As Short = 1130
	Public Const ERROR_NOT_JOINED As Short = 136
	Public Const ERROR_NOT_LOCKED As Short = 158
	Public Const ERROR_NOT_LOGON_PROCESS As Short = 1362
	Public Const ERROR_NOT_OWNER As Short = 288
	Public Const ERROR_NOT_READY As Short = 21
	Public Const ERROR_NOT_REGISTRY_FILE As Short = 1017
	Public Const ERROR_NOT_SAME_DEVICE As Short = 17
	Public Const ERROR_NOT_SUBSTED As Short = 137
	Public Const ERROR_NOT_SUPPORTED As Short = 50
	Public Const ERROR_NOTIFY_ENUM_DIR As Short = 1022
	Public Const ERROR_NT_CROSS_ENCRYPTION_REQUIRED As Short = 1386
	Public Const ERROR_NULL_LM_PASSWORD As Short = 1304
	Public Const ERROR_OPEN_FAILED As Short = 110
	Public Const ERROR_OPEN_FILES As Short = 2401
	Public Const ERROR_OPERATION_ABORTED As Short = 995
	Public Const ERROR_OUT_OF_PAPER As Short = 28
	Public Const ERROR_OUT_OF_STRUCTURES As Short = 84
	Public Const ERROR_OUTOFMEMORY As Short = 14
	Public Const ERROR_PARTITION_FAILURE As Short = 1105
	Public Const ERROR_PASSWORD_EXPIRED As Short = 1330
	Public Const ERROR_PASSWORD_RESTRICTION As Short = 1325
	Public Const ERROR_PATH_BUSY As Short = 148
	Public Const ERROR_PATH_NOT_FOUND As Short = 3
	Public Const ERROR_PIPE_BUSY As Short = 231
	Public Const ERROR_PIPE_CONNECTED As Short = 535
	Public Const ERROR_PIPE_LISTENING As Short = 536
	Public Const ERROR_PIPE_NOT_CONNECTED As Short = 233
	Public Const ERROR_POPUP_ALREADY_ACTIVE As Short = 1446
	Public Const ERROR_POSSIBLE_DEADLOCK As Short = 1131
	Public Const ERROR_PRINT_CANCELLED As Short = 63
	''' <summary>
	''' Another block spans 3000 to 3006. In the lookup, 3000 and 3001 store text. 3002 to 3005
	''' (ERROR_SPOOL_FILE_NOT_FOUND, ERROR_SPL_NO_STARTDOC, ERROR_SPL_NO_ADDJOB and
	''' ERROR_PRINT_PROCESSOR_ALREADY_INSTALLED) store an empty string. 3006, this constant, stores
	''' text again. No Case covers 3007 to 3999.
	''' </summary>
	Public Const ERROR_PRINT_MONITOR_ALREADY_INSTALLED As Short = 3006
	Public Const ERROR_PRINT_PROCESSOR_ALREADY_INSTALLED As Short = 3005
	Public Const ERROR_PRINTER_ALREADY_EXISTS As Short = 1802
	Public Const ERROR_PRINTER_DELETED As Short = 1905
	Public Const ERROR_PRINTER_DRIVER_ALREADY_INSTALLED As Short = 1795
	Public Const ERROR_PRINTER_DRIVER_IN_USE As Short = 3001
	Public Const ERROR_PRINTQ_FULL As Short = 61
	Public Const ERROR_PRIVATE_DIALOG_INDEX As Short = 1415
	Public Const ERROR_PRIVILEGE_NOT_HELD As Short = 1314
	Public Const ERROR_PROC_NOT_FOUND As Short = 127
	Public Const ERROR_PROCESS_ABORTED As Short = 1067
	Public Const ERROR_PUBLIC_ONLY_HOOK As Short = 1429
	Public Const ERROR_READ_FAULT As Short = 30
	Public Const ERROR_REC_NON_EXISTENT As Short = 4005
	Public Const ERROR_REDIR_PAUSED As Short = 72
	Public Const ERROR_REDIRECTOR_HAS_OPEN_HANDLES As Short = 1794
	Public Const ERROR_REGISTRY_CORRUPT As Short = 1015
	Public Const ERROR_REGISTRY_IO_FAILED As Short = 1016
	Public Const ERROR_REGISTRY_RECOVERED As Short = 1014
	Public Const ERROR_RELOC_CHAIN_XEEDS_SEGLIM As Short = 201
	Public Const ERROR_REM_NOT_LIST As Short = 51
	Public Const ERROR_REMOTE_SESSION_LIMIT_EXCEEDED As Short = 1220
	Public Const ERROR_REQ_NOT_ACCEP As Short = 71
	Public Const ERROR_RESOURCE_DATA_NOT_FOUND As Short = 1812
	Public Const ERROR_RESOURCE_LANG_NOT_FOUND As Short = 1815
	Public Const ERROR_RESOURCE_NAME_NOT_FOUND As Short = 1814
	Public Const ERROR_RESOURCE_TYPE_NOT_FOUND As Short = 1813
	Public Const ERROR_REVISION_MISMATCH As Short = 1306
	Public Const ERROR_RING2_STACK_IN_USE As Short = 207
	Public Const ERROR_RING2SEG_MUST_BE_MOVABLE As Short = 200
	Public Const ERROR_RPL_NOT_ALLOWED As Short = 4006
	Public Const ERROR_RXACT_COMMIT_FAILURE As Short = 1370
	Public Const ERROR_RXACT_INVALID_STATE As Short = 1369
	Public Const ERROR_SAME_DRIVE As Short = 143
	Public Const ERROR_SCREEN_ALREADY_LOCKED As Short = 1440
	Public Const ERROR_SECRET_TOO_LONG As Short = 1382
	Public Const ERROR_SECTOR_NOT_FOUND As Short = 27
	Public Const ERROR_SEEK As Short = 25
	Public Const ERROR_SEEK_ON_DEVICE As Short = 132
	''' <summary>
	''' The semaphore and early I/O codes from 100 to 110 are all declared. In the lookup, 100, 102,
	''' 105 and 106 leave an empty message, while 101, 103, 104 and 107 to 110 store text. So 102
	''' here has no message, although its neighbours 101 and 103 do.
	''' </summary>
	Public Const ERROR_SEM_IS_SET As Short = 102
	Public Const ERROR_SEM_NOT_FOUND As Short = 187
	Public Const ERROR_SEM_OWNER_DIED As Short = 105
	Public Const ERROR_SEM_TIMEOUT As Short = 121
	Public Const ERROR_SEM_USER_LIMIT As Short = 106
	Public Const ERROR_SERIAL_NO_DEVICE As Short = 1118
	Public Const ERROR_SERVER_DISABLED As Short = 1341
	Public Const ERROR_SERVER_HAS_OPEN_HANDLES As Short = 1811
	Public Const ERROR_SERVER_NOT_DISABLED As Short = 1342
	Public Const ERROR_SERVICE_ALREADY_RUNNING As Short = 1056
	Public Const ERROR_SERVICE_CANNOT_ACCEPT_CTRL As Short = 1061
	Public Const ERROR_SERVICE_DATABASE_LOCKED As Short = 1055
	Public Const ERROR_SERVICE_DEPENDENCY_DELETED As Short = 1075
	Public Const ERROR_SERVICE_DEPENDENCY_FAIL As Short = 1068
	Public Const ERROR_SERVICE_DISABLED As Short = 1058
	Public Const ERROR_SERVICE_DOES_NOT_EXIST As Short = 1060
	Public Const ERROR_SERVICE_EXISTS As Short = 1073
	Public Const ERROR_SERVICE_LOGON_FAILED As Short = 1069
	Public Const ERROR_SERVICE_MARKED_FOR_DELETE As Short = 1072
	Public Const ERROR_SERVICE_NEVER_STARTED As Short = 1077
	Public Const ERROR_SERVICE_NO_THREAD As Short = 1054
	Public Const ERROR_SERVICE_NOT_ACTIVE As Short = 1062
	Public Const ERROR_SERVICE_REQUEST_TIMEOUT As Short = 1053
	Public Const ERROR_SERVICE_SPECIFIC_ERROR As Short = 1066
	Public Const ERROR_SERVICE_START_HANG As Short = 1070
	Public Const ERROR_SESSION_CREDENTIAL_CONFLICT As Short = 1219
	Public Const ERROR_SETCOUNT_ON_BAD_LB As Short = 1433
	Public Const ERROR_SETMARK_DETECTED As Short = 1103
	''' <summary>
	''' The four ERROR_SEVERITY_ values are bit patterns in the top two bits of a 32-bit word. Three
	''' of them do not fit in Short, so they are typed Integer. A VB hex literal with no suffix
	''' keeps its bit pattern as a signed Integer. So &amp;HC0000000 is -1073741824, &amp;H80000000
	''' is -2147483648 (Integer.MinValue), and &amp;H40000000 is 1073741824.
	''' </summary>
	Public Const ERROR_SEVERITY_ERROR As Integer = &HC0000000
	''' <summary>
	''' &amp;H40000000 is 1073741824, which is two to the thirtieth power. It is positive because
	''' bit 31 is clear, but it is far above Short's limit of 32767, so this mask is declared
	''' Integer. It is compared with G_lngLastErr as an Integer, with no widening.
	''' </summary>
	Public Const ERROR_SEVERITY_INFORMATIONAL As Integer = &H40000000
	''' <summary>
	''' ERROR_SEVERITY_SUCCESS, ERROR_SUCCESS and NO_ERROR all equal 0. In the Select Case below,
	''' only the first Case with that value is ever chosen for a code of 0.
	''' </summary>
	Public Const ERROR_SEVERITY_SUCCESS As Short = 0
	''' <summary>
	''' This value is Integer.MinValue, and Integer has no positive value to match it. Negating it,
	''' or passing it to Math.Abs, overflows and raises OverflowException under VB's default
	''' overflow checking. Code that normalises G_lngLastErr that way must not be given this value.
	''' </summary>
	Public Const ERROR_SEVERITY_WARNING As Integer = &H80000000
	Public Const ERROR_SHARING_BUFFER_EXCEEDED As Short = 36
	Public Const ERROR_SHARING_PAUSED As Short = 70
	Public Const ERROR_SHARING_VIOLATION As Short = 32
	Public Const ERROR_SHUTDOWN_IN_PROGRESS As Short = 1115
	Public Const ERROR_SIGNAL_PENDING As Short = 162
	Public Const ERROR_SIGNAL_REFUSED As Short = 156
	Public Const ERROR_SOME_NOT_MAPPED As Short = 1301
	Public Const ERROR_SPECIAL_ACCOUNT As Short = 1371
	Public Const ERROR_SPECIAL_GROUP As Short = 1372
	Public Const ERROR_SPECIAL_USER As Short = 1373
	Public Const ERROR_SPL_NO_ADDJOB As Short = 3004
	Public Const ERROR_SPL_NO_STARTDOC As Short = 3003
	Public Const ERROR_SPOOL_FILE_NOT_FOUND As Short = 3002
	Public Const ERROR_STACK_OVERFLOW As Short = 1001
	Public Const ERROR_STATIC_INIT As Short = 4002
	Public Const ERROR_SUBST_TO_JOIN As Short = 141
	Public Const ERROR_SUBST_TO_SUBST As Short = 139
	''' <summary>
	''' ERROR_SUCCESS, NO_ERROR and ERROR_SEVERITY_SUCCESS are three names for 0, all typed Short.
	''' After G_GetWinErrMsg, testing G_lngLastErr against any of them is the same test, and it is
	''' True only for a last error of exactly 0.
	''' </summary>
	Public Const ERROR_SUCCESS As Short = 0
	Public Const ERROR_SWAPERROR As Short = 999
	Public Const ERROR_SYSTEM_TRACE As Short = 150
	Public Const ERROR_THREAD_1_INACTIVE As Short = 210
	Public Const ERROR_TLW_WITH_WSCHILD As Short = 1406
	Public Const ERROR_TOKEN_ALREADY_IN_USE As Short = 1375
	Public Const ERROR_TOO_MANY_CMDS As Short = 56
	Public Const ERROR_TOO_MANY_CONTEXT_IDS As Short = 1384
	Public Const ERROR_TOO_MANY_LUIDS_REQUESTED As Short = 1333
	Public Const ERROR_TOO_MANY_MODULES As Short = 214
	Public Const ERROR_TOO_MANY_MUXWAITERS As Short = 152
	Public Const ERROR_TOO_MANY_NAMES As Short = 68
	Public Const ERROR_TOO_MANY_OPEN_FILES As Short = 4
	Public Const ERROR_TOO_MANY_POSTS As Short = 298
	Public Const ERROR_TOO_MANY_SECRETS As Short = 1381
	Public Const ERROR_TOO_MANY_SEM_REQUESTS As Short = 103
	Public Const ERROR_TOO_MANY_SEMAPHORES As Short = 100
	Public Const ERROR_TOO_MANY_SESS As Short = 69
	Public Const ERROR_TOO_MANY_SIDS As Short = 1389
	Public Const ERROR_TOO_MANY_TCBS As Short = 155
	Public Const ERROR_TRANSFORM_NOT_SUPPORTED As Short = 2004
	Public Const ERROR_TRUST_FAILURE As Short = 1790
	Public Const ERROR_TRUSTED_DOMAIN_FAILURE As Short = 1788
	Public Const ERROR_TRUSTED_RELATIONSHIP_FAILURE As Short = 1789
	Public Const ERROR_UNABLE_TO_LOCK_MEDIA As Short = 1108
	Public Const ERROR_UNABLE_TO_UNLOAD_MEDIA As Short = 1109
	Public Const ERROR_UNEXP_NET_ERR As Short = 59
	Public Const ERROR_UNKNOWN_PORT As Short = 1796
	Public Const ERROR_UNKNOWN_PRINT_MONITOR As Short = 3000
	Public Const ERROR_UNKNOWN_PRINTER_DRIVER As Short = 1797
	Public Const ERROR_UNKNOWN_PRINTPROCESSOR As Short = 1798
	Public Const ERROR_UNKNOWN_REVISION As Short = 1305
	Public Const ERROR_UNRECOGNIZED_MEDIA As Short = 1785
	Public Const ERROR_UNRECOGNIZED_VOLUME As Short = 1005
	Public Const ERROR_USER_EXISTS As Short = 1316
	Public Const ERROR_VC_DISCONNECTED As Short = 240
	Public Const ERROR_WAIT_NO_CHILDREN As Short = 128
	Public Const ERROR_WINDOW_NOT_COMBOBOX As Short = 1423
	Public Const ERROR_WINDOW_NOT_DIALOG As Short = 1420
	Public Const ERROR_WINDOW_OF_OTHER_THREAD As Short = 1408
	Public Const ERROR_WINS_INTERNAL As Short = 4000
	Public Const ERROR_WRITE_FAULT As Short = 29
	Public Const ERROR_WRITE_PROTECT As Short = 19
	Public Const ERROR_WRONG_DISK As Short = 34
	Public Const ERROR_WRONG_PASSWORD As Short = 1323
	''' <summary>
	''' The LZERROR_ codes are negative, from -1 to -8. GetLastError's 32-bit unsigned result is
	''' declared As Integer here, so a result of &amp;HFFFFFFFF reads as -1 and matches
	''' LZERROR_BADINHANDLE. When compared, each Short widens to Integer with its sign intact, so -1
	''' stays -1.
	''' </summary>
	Public Const LZERROR_BADINHANDLE As Short = -1
	''' <summary>
	''' The 32-bit pattern &amp;HFFFFFFFE arrives through the signed Integer as -2. This Short -2
	''' widens to the same Integer -2, so the two compare equal and the bad-output-handle Case is
	''' chosen.
	''' </summary>
	Public Const LZERROR_BADOUTHANDLE As Short = -2
	''' <summary>
	''' From here the LZ constants follow the alphabet, so their values run -7, -6, -5, -3, -8 and
	''' -4 rather than in sequence. The lookup matches each by value, so the order does not matter.
	''' Together with -1 and -2 above, they cover every integer from -8 to -1.
	''' </summary>
	Public Const LZERROR_BADVALUE As Short = -7
	Public Const LZERROR_GLOBLOCK As Short = -6
	Public Const LZERROR_PUBLICLOC As Short = -5
	Public Const LZERROR_READ As Short = -3
	Public Const LZERROR_UNKNOWNALG As Short = -8
	Public Const LZERROR_WRITE As Short = -4
	Public Const NO_ERROR As Short = 0
	''' <summary>
	''' The RPC_S_ codes lie between 1700 and 1900, and the RPC_X_ codes between 1772 and 1783. None
	''' of them collide with an ERROR_ or EPT_S value in this file. In the lookup, every one of them
	''' maps to an empty string.
	''' </summary>
	Public Const RPC_S_ADDRESS_ERROR As Short = 1768
	Public Const RPC_S_ALREADY_LISTENING As Short = 1713
	Public Const RPC_S_ALREADY_REGISTERED As Short = 1711
	Public Const RPC_S_BINDING_HAS_NO_AUTH As Short = 1746
	Public Const RPC_S_CALL_FAILED As Short = 1726
	Public Const RPC_S_CALL_FAILED_DNE As Short = 1727
	''' <summary>
	''' 1791 sits between ERROR_TRUST_FAILURE at 1790 and ERROR_NETLOGON_NOT_STARTED at 1792. In the
	''' lookup, 1790 and 1791 both leave an empty message and 1792 stores text. Here the RPC group
	''' and the ERROR_ group alternate one value at a time.
	''' </summary>
	Public Const RPC_S_CALL_IN_PROGRESS As Short = 1791
	Public Const RPC_S_CANNOT_SUPPORT As Short = 1764
	Public Const RPC_S_CANT_CREATE_ENDPOINT As Short = 1720
	Public Const RPC_S_ENTRY_ALREADY_EXISTS As Short = 1760
	Public Const RPC_S_ENTRY_NOT_FOUND As Short = 1761
	Public Const RPC_S_FP_DIV_ZERO As Short = 1769
	Public Const RPC_S_FP_OVERFLOW As Short = 1771
	Public Const RPC_S_FP_UNDERFLOW As Short = 1770
	''' <summary>
	''' 1898 sits just below EPT_S_CANT_CREATE at 1899. The Select matches on exact equality, so
	''' 1898 passes the first Case, reaches its own RPC Case and leaves an empty message. 1899 stops
	''' at the very first Case and gets text.
	''' </summary>
	Public Const RPC_S_GROUP_MEMBER_NOT_FOUND As Short = 1898
	Public Const RPC_S_INCOMPLETE_NAME As Short = 1755
	Public Const RPC_S_INTERFACE_NOT_FOUND As Short = 1759
	Public Const RPC_S_INTERNAL_ERROR As Short = 1766
	Public Const RPC_S_INVALID_AUTH_IDENTITY As Short = 1749
	Public Const RPC_S_INVALID_BINDING As Short = 1702
	Public Const RPC_S_INVALID_BOUND As Short = 1734
	Public Const RPC_S_INVALID_ENDPOINT_FORMAT As Short = 1706
	Public Const RPC_S_INVALID_NAF_ID As Short = 1763
	Public Const RPC_S_INVALID_NAME_SYNTAX As Short = 1736
	Public Const RPC_S_INVALID_NET_ADDR As Short = 1707
	Public Const RPC_S_INVALID_NETWORK_OPTIONS As Short = 1724
	''' <summary>
	''' 1900 is the largest RPC value. From 1898 to 1906 the numbers switch between groups: RPC
	''' 1898, endpoint 1899, RPC 1900, then ERROR_ codes 1901 to 1906 (ERROR_INVALID_TIME through
	''' ERROR_INVALID_PRINTER_STATE). All six of those ERROR_ codes store text.
	''' </summary>
	Public Const RPC_S_INVALID_OBJECT As Short = 1900
	Public Const RPC_S_INVALID_RPC_PROTSEQ As Short = 1704
	''' <summary>
	''' At 1700, this is the lowest RPC value. Between 1700 and 1771, the only constants outside the
	''' RPC_S group are the three endpoint values 1751 to 1753. Every other listed code in that span
	''' maps to an empty message, and an unlisted one such as 1705 also gets an empty message
	''' through Case Else.
	''' </summary>
	Public Const RPC_S_INVALID_STRING_BINDING As Short = 1700
	Public Const RPC_S_INVALID_TAG As Short = 1733
	Public Const RPC_S_INVALID_TIMEOUT As Short = 1709
	Public Const RPC_S_INVALID_VERS_OPTION As Short = 1756
	Public Const RPC_S_MAX_CALLS_TOO_SMALL As Short = 1742
	Public Const RPC_S_NAME_SERVICE_UNAVAILABLE As Short = 1762
	Public Const RPC_S_NO_BINDINGS As Short = 1718
	Public Const RPC_S_NO_CALL_ACTIVE As Short = 1725
	Public Const RPC_S_NO_CONTEXT_AVAILABLE As Short = 1765
	Public Const RPC_S_NO_ENDPOINT_FOUND As Short = 1708
	Public Const RPC_S_NO_ENTRY_NAME As Short = 1735
	Public Const RPC_S_NO_MORE_BINDINGS As Short = 1806
	Public Const RPC_S_NO_MORE_MEMBERS As Short = 1757
	Public Const RPC_S_NO_PROTSEQS As Short = 1719
	Public Const RPC_S_NO_PROTSEQS_REGISTERED As Short = 1714
	Public Const RPC_S_NOT_ALL_OBJS_UNEXPORTED As Short = 1758
	Public Const RPC_S_NOT_LISTENING As Short = 1715
	Public Const RPC_S_NOTHING_TO_EXPORT As Short = 1754
	Public Const RPC_S_OBJECT_NOT_FOUND As Short = 1710
	Public Const RPC_S_OUT_OF_RESOURCES As Short = 1721
	Public Const RPC_S_PROCNUM_OUT_OF_RANGE As Short = 1745
	Public Const RPC_S_PROTOCOL_ERROR As Short = 1728
	Public Const RPC_S_PROTSEQ_NOT_FOUND As Short = 1744
	Public Const RPC_S_PROTSEQ_NOT_SUPPORTED As Short = 1703
	Public Const RPC_S_SERVER_TOO_BUSY As Short = 1723
	Public Const RPC_S_SERVER_UNAVAILABLE As Short = 1722
	Public Const RPC_S_STRING_TOO_LONG As Short = 1743
	Public Const RPC_S_TYPE_ALREADY_REGISTERED As Short = 1712
	Public Const RPC_S_UNKNOWN_AUTHN_LEVEL As Short = 1748
	Public Const RPC_S_UNKNOWN_AUTHN_SERVICE As Short = 1747
	Public Const RPC_S_UNKNOWN_AUTHN_TYPE As Short = 1741
	Public Const RPC_S_UNKNOWN_AUTHZ_SERVICE As Short = 1750
	Public Const RPC_S_UNKNOWN_IF As Short = 1717
	Public Const RPC_S_UNKNOWN_MGR_TYPE As Short = 1716
	Public Const RPC_S_UNSUPPORTED_NAME_SYNTAX As Short = 1737
	Public Const RPC_S_UNSUPPORTED_TRANS_SYN As Short = 1730
	Public Const RPC_S_UNSUPPORTED_TYPE As Short = 1732
	Public Const RPC_S_UUID_NO_ADDRESS As Short = 1739
	Public Const RPC_S_WRONG_KIND_OF_BINDING As Short = 1701
	Public Const RPC_S_ZERO_DIVIDE As Short = 1767
	Public Const RPC_X_BAD_STUB_DATA As Short = 1783
	Public Const RPC_X_BYTE_COUNT_TOO_SMALL As Short = 1782
	Public Const RPC_X_ENUM_VALUE_OUT_OF_RANGE As Short = 1781
	''' <summary>
	''' 1772 is the lowest RPC_X value and comes right after RPC_S_FP_OVERFLOW at 1771. So the RPC_S
	''' and RPC_X ranges meet without overlapping. Above 1783, the next RPC_S value is 1791.
	''' </summary>
	Public Const RPC_X_NO_MORE_ENTRIES As Short = 1772
	Public Const RPC_X_NULL_REF_POINTER As Short = 1780
	Public Const RPC_X_SS_CANNOT_GET_CALL_HANDLE As Short = 1779
	Public Const RPC_X_SS_CHAR_TRANS_OPEN_FAIL As Short = 1773
	Public Const RPC_X_SS_CHAR_TRANS_SHORT_FILE As Short = 1774
	Public Const RPC_X_SS_CONTEXT_DAMAGED As Short = 1777
	Public Const RPC_X_SS_HANDLES_MISMATCH As Short = 1778
	''' <summary>
	''' The RPC_X values jump from 1775 here to RPC_X_SS_CONTEXT_DAMAGED at 1777. No constant in
	''' this file equals 1776, so a last error of 1776 passes every labelled Case and reaches Case
	''' Else.
	''' </summary>
	Public Const RPC_X_SS_IN_NULL_CONTEXT As Short = 1775

	''' <summary>
	''' This holds the raw code from the most recent call, whether or not the table lists it. Each
	''' call overwrites it, so read it before calling G_GetWinErrMsg again.
	''' </summary>
	Public G_lngLastErr As Integer
	''' <summary>
	''' This is Nothing until G_GetWinErrMsg first runs. After that it is never Nothing, because
	''' every branch, including Case Else, assigns a string literal. Each call overwrites it along
	''' with G_lngLastErr, so the two always describe the same code.
	''' </summary>
	Public G_strLastErrMsg As String

	''' <summary>
	''' Win32 GetLastError returns an unsigned 32-bit value, but it is declared here as a signed
	''' Integer. Any code above 2147483647 therefore comes back negative. For example, 3221225472
	''' arrives as -1073741824.
	''' </summary>
	Public Declare Function GetLastError Lib "kernel32" () As Integer

	''' <summary>
	''' This routine takes no arguments and returns nothing; its results go into G_lngLastErr and
	''' G_strLastErrMsg. The code is Err.LastDllError, which the runtime keeps from the last Declare
	''' call on the thread, so the runtime's own calls in between cannot change it. This must run on
	''' the same thread that made the failing call, before any other Declare call on it. An unlisted
	''' code raises no error; it just leaves an empty message.
	''' </summary>
	Public Sub G_GetWinErrMsg()

		' The code is read once and kept in the field. The Select Case and every later reader then
		' use the same value, even if the thread's last error changes afterwards.
		G_lngLastErr = Err.LastDllError


		' Select Case tests each Case in order and runs only the first that matches. Where
		' constants share a value, the earlier line decides the message, so reordering Cases can
		' change the text for that value. The Short constants widen to Integer for the comparison.
		' The cost is one comparison per Case until a match, or all of them for an unlisted code.
		Select Case G_lngLastErr
			' The four endpoint-mapper cases use the multi-line form. This assigns the same way as
			' the single-line "Case x : assignment" form used below.
			Case EPT_S_CANT_CREATE
				' Case labels built from Const values are fixed when the code compiles, so this
				' first test is simply G_lngLastErr = 1899. Editing a constant's value therefore
				' changes which code each Case that names it will catch, with no change needed in
				' the Select itself.
				G_strLastErrMsg = "終点マッパー データベースを作成できませんでした。"
			Case EPT_S_CANT_PERFORM_OP
				G_strLastErrMsg = "操作を実行できません。"
			Case EPT_S_INVALID_ENTRY
				G_strLastErrMsg = "エントリが無効です。"
			Case EPT_S_NOT_REGISTERED
				G_strLastErrMsg = "終点マッパーから利用可能な終点はこれ以上ありません。"
			' The literal 5 has the same value as ERROR_ACCESS_DENIED. Changing that constant does
			' not change this Case.
			Case 5 : G_strLastErrMsg = "アクセスは拒否されました。"
			' This label names its constant, unlike the bare numbers used for 5, 57, 1365 and
			' 1793. So the account-disabled text stays with whatever value ERROR_ACCOUNT_DISABLED
			' holds.
			Case ERROR_ACCOUNT_DISABLED : G_strLastErrMsg = "参照されたアカウントは現在無効にされており､ ログオンできません。"
			' The literal 1793 has the same value as ERROR_ACCOUNT_EXPIRED. Editing that constant
			' does not affect this Case.
			Case 1793 : G_strLastErrMsg = "ユーザーのアカウントの期限が満了しています。"
			Case ERROR_ACCOUNT_RESTRICTION : G_strLastErrMsg = "一部のユーザー アカウントの制限 (1日の時間制限など) により正常な認証が妨げられています。"
			' The literal 57 has the same value as ERROR_ADAP_HDW_ERR. This Case does not follow
			' that constant.
			Case 57 : G_strLastErrMsg = "ネットワーク アダプタのハードウェア エラーが発生しました。"
			Case ERROR_ALIAS_EXISTS : G_strLastErrMsg = "指定されたエイリアスはすでに存在しています。"
			Case ERROR_ALLOTTED_SPACE_EXCEEDED : G_strLastErrMsg = "確保しているメモリ割当て領域をこえるアクセスを必要としました。"
			Case ERROR_ALREADY_ASSIGNED : G_strLastErrMsg = "ローカル デバイス名はすでに使われています。"
			Case ERROR_ALREADY_EXISTS : G_strLastErrMsg = "すでに存在しているファイルを作成しようとしました。"
			Case ERROR_ALREADY_RUNNING_LKG : G_strLastErrMsg = "システムは現在､ 最終正常起動構成で実行されています。"
			Case ERROR_ALREADY_WAITING : G_strLastErrMsg = "既に待機設定されました。"
			Case ERROR_ARENA_TRASHED : G_strLastErrMsg = "格納域制御ブロックは破棄されました。"
			Case ERROR_ARITHMETIC_OVERFLOW : G_strLastErrMsg = "算術結果が32ビットを超えました。"
			Case ERROR_ATOMIC_LOCKS_NOT_SUPPORTED : G_strLastErrMsg = "ファイル システムは､ ロック タイプのアトミック変換をサポートしていません。"
			' ERROR_DYNLINK_FROM_INVALID_RING also stores this exact text. So the message alone
			' cannot tell those two codes apart, and G_lngLastErr must be used to distinguish
			' them.
			Case ERROR_AUTODATASEG_EXCEEDS_64k : G_strLastErrMsg = "オペレーティング システムはこのアプリケーション プログラムを実行できません。"
			Case ERROR_BAD_ARGUMENTS : G_strLastErrMsg = "引数文字列が正しくありません。"
			Case ERROR_BAD_COMMAND : G_strLastErrMsg = "デバイスがコマンドを認識できません。"
			Case ERROR_BAD_DESCRIPTOR_FORMAT : G_strLastErrMsg = "セキュリティ記述子が必須の形式ではありません (絶対形式または自己相対形式)"
			Case ERROR_BAD_DEV_TYPE : G_strLastErrMsg = "ネットワーク リソースの種類が正しくありません。"
			Case ERROR_BAD_DEVICE : G_strLastErrMsg = "指定されたデバイス名が無効です。"
			Case ERROR_BAD_DRIVER : G_strLastErrMsg = "このドライバーを使用できません。"
			Case ERROR_BAD_DRIVER_LEVEL : G_strLastErrMsg = "システムは要求されたコマンドをサポートしていません。"
			Case ERROR_BAD_ENVIRONMENT : G_strLastErrMsg = "環境が正しくありません。"
			Case ERROR_BAD_EXE_FORMAT : G_strLastErrMsg = "有効なWindowsベースのアプリケーションではありません。"
			' ERROR_BAD_FORMAT (11) here and ERROR_BAD_EXE_FORMAT (193) on the line above are
			' separate codes with separate texts, though both are about a program that could not
			' be loaded. A caller that needs to branch between them should use G_lngLastErr.
			Case ERROR_BAD_FORMAT : G_strLastErrMsg = "不正な形式を持つプログラムをロードしようとしました。"
			Case ERROR_BAD_IMPERSONATION_LEVEL : G_strLastErrMsg = "指定された偽装レベルが無効です。"
			Case ERROR_BAD_INHERITANCE_ACL : G_strLastErrMsg = "継承ACLはサブオブジェクトに継承できません。"
			Case ERROR_BAD_LENGTH : G_strLastErrMsg = "プログラムがコマンドを発行しましたが､ そのコマンドの長さが正しくありません。"
			' The literal 1365 has the same value as ERROR_BAD_LOGON_SESSION_STATE. This Case does
			' not follow that constant.
			Case 1365 : G_strLastErrMsg = "ログオン セッションは､ 要求された操作と整合性のある状態ではありません。"
			Case ERROR_BAD_NET_NAME : G_strLastErrMsg = "ネットワーク名が見つかりません。"
			Case ERROR_BAD_NET_RESP : G_strLastErrMsg = "指定されたサーバーは､ 要求された操作を実行できません。"
			Case ERROR_BAD_NETPATH : G_strLastErrMsg = "ネットワーク パスが見つかりませんでした。"
			Case ERROR_BAD_PATHNAME : G_strLastErrMsg = "指定されたパス名が無効です。"
			Case ERROR_BAD_PIPE : G_strLastErrMsg = "パイプの状態が無効です。"
			Case ERROR_BAD_PROFILE : G_strLastErrMsg = "ネットワーク接続プロファイルが壊れています。"
			Case ERROR_BAD_PROVIDER : G_strLastErrMsg = "指定されたネットワーク プロバイダ名が無効です。"
			Case ERROR_BAD_REM_ADAP : G_strLastErrMsg = "リモート アダプタは互換性がありません。"
			Case ERROR_BAD_THREADID_ADDR : G_strLastErrMsg = "スレッドIDのアドレスが正しくありません。"
			Case ERROR_BAD_TOKEN_TYPE : G_strLastErrMsg = "トークン オブジェクトの種類が不適切です。"
			Case ERROR_BAD_UNIT : G_strLastErrMsg = "システムは､ 指定されたデバイスを見つけることができません。"
			Case ERROR_BAD_USERNAME : G_strLastErrMsg = "指定されたユーザー名が無効です。"
			Case ERROR_BAD_VALIDATION_CLASS : G_strLastErrMsg = "要求された有効化情報クラスが無効です。"
			Case ERROR_BADDB : G_strLastErrMsg = "構成レジストリ データベースが壊れています。"
			Case ERROR_BADKEY : G_strLastErrMsg = "構成レジストリ キーが無効です。"
			Case ERROR_BEGINNING_OF_MEDIA : G_strLastErrMsg = "テープの先頭またはパーティションの先頭に達しました。"
			Case ERROR_BOOT_ALREADY_ACCEPTED : G_strLastErrMsg = "最終正常起動の制御構成として使用するために､ すでに現在のブートが受諾されました。"
			Case ERROR_BROKEN_PIPE : G_strLastErrMsg = "パイプは終了しました。"
			Case ERROR_BUFFER_OVERFLOW : G_strLastErrMsg = "ファイル名が長すぎます。"
			Case ERROR_BUS_RESET : G_strLastErrMsg = "I/Oバスがリセットされました。"
			Case ERROR_BUSY : G_strLastErrMsg = "要求されたリソースは使用中です。"
			Case ERROR_BUSY_DRIVE : G_strLastErrMsg = "この時点では､ システムはJOINやSUBSTを実行できません。"
			Case ERROR_CALL_NOT_IMPLEMENTED : G_strLastErrMsg = "入力されたAPI は､ Windows/NTモードでのみ動作します。"
			Case ERROR_CAN_NOT_COMPLETE : G_strLastErrMsg = "何らかの理由により関数の動作を完了できません。"
			' The literal ends with a trailing space, and that space stays in G_strLastErrMsg. Any
			' caller that compares or trims the message will see it.
			Case ERROR_CAN_NOT_DEL_LOCAL_WINS : G_strLastErrMsg = "指定されたアドレスが当リソースに対するローカル プライマリ サーバーであるため、 書き込みリソースからエントリを削除できません。 "
			Case ERROR_CANCEL_VIOLATION : G_strLastErrMsg = "要求されたロックは､ 供給された取り消し領域に対して未処理状態ではありませんでした。"
			Case ERROR_CANNOT_COPY : G_strLastErrMsg = "Copy APIが使えません。"
			Case ERROR_CANNOT_FIND_WND_CLASS : G_strLastErrMsg = "ウィンドウ クラスが見つかりません。"
			Case ERROR_CANNOT_IMPERSONATE : G_strLastErrMsg = "名前付きパイプを介した偽装の試みは､ まだ読み取りが済んでいなかったことを示します。"
			Case ERROR_CANNOT_MAKE : G_strLastErrMsg = "ディレクトリまたはファイルを作成できません。"
			Case ERROR_CANNOT_OPEN_PROFILE : G_strLastErrMsg = "ネットワーク接続プロファイルをオープンできません。"
			Case ERROR_CANT_ACCESS_DOMAIN_INFO : G_strLastErrMsg = "ドメイン コントローラに接続できないか､ ドメイン内のオブジェクトが保護されています。"
			Case ERROR_CANT_DISABLE_MANDATORY : G_strLastErrMsg = "必須グループは無効にできません。"
			Case ERROR_CANT_OPEN_ANONYMOUS : G_strLastErrMsg = "名前なしレベルのトークンをオープンしようとしました。"
			Case ERROR_CANTOPEN : G_strLastErrMsg = "構成レジストリ キーをオープンできません。"
			Case ERROR_CANTREAD : G_strLastErrMsg = "構成レジストリ キーを読み取ることができません。"
			Case ERROR_CANTWRITE : G_strLastErrMsg = "構成レジストリ キーに書き込むことができません。"
			Case ERROR_CHILD_MUST_BE_VOLATILE : G_strLastErrMsg = "揮発性親キーの下に安定なサブキーを作成しようとしました。"
			Case ERROR_CHILD_NOT_COMPLETE : G_strLastErrMsg = "アプリケーションはWindowsモードでは実行できません。"
			Case ERROR_CHILD_WINDOW_MENU : G_strLastErrMsg = "子ウィンドウにメニューがありません。"
			Case ERROR_CIRCULAR_DEPENDENCY : G_strLastErrMsg = "循環サービス依存が指定されました。"
			Case ERROR_CLASS_ALREADY_EXISTS : G_strLastErrMsg = "クラスはすでに存在しています。"
			Case ERROR_CLASS_DOES_NOT_EXIST : G_strLastErrMsg = "クラスが存在しません。"
			Case ERROR_CLASS_HAS_WINDOWS : G_strLastErrMsg = "クラスは､ オープンされているウィンドウをまだ持っています。"
			Case ERROR_CLIPBOARD_NOT_OPEN : G_strLastErrMsg = "スレッドはクリップボードをオープンしていません。"
			Case ERROR_CLIPPING_NOT_SUPPORTED : G_strLastErrMsg = "非長方形のクリッピング リージョンはサポートされていません。"
			Case ERROR_CONNECTION_UNAVAIL : G_strLastErrMsg = "このデバイスへの接続は以前から記憶されている接続ですが､ 現在は接続されていません。"
			Case ERROR_CONTROL_ID_NOT_FOUND : G_strLastErrMsg = "コントロールIDが見つかりません。"
			Case ERROR_COUNTER_TIMEOUT : G_strLastErrMsg = "シリアルI/Oのタイムアウトです。"
			Case ERROR_CRC : G_strLastErrMsg = "データ エラーです (周期的な冗長性チェック)"
			' Every code from 1 to 34 has a Case: 5 through its bare number and the rest through
			' names. So any small last error in that range finds either a message or an explicit
			' empty string. Of the next values, 35, 37 and 40 are not declared and fall to Case
			' Else, while 36, 38 and 39 are declared.
			Case ERROR_CURRENT_DIRECTORY : G_strLastErrMsg = "ディレクトリを削除できません。"
			Case ERROR_DATABASE_DOES_NOT_EXIST : G_strLastErrMsg = "指定されたデータベースは存在しません。"
			Case ERROR_DC_NOT_FOUND : G_strLastErrMsg = "無効なデバイス コンテキストを解放しようとしました。"
			Case ERROR_DEPENDENT_SERVICES_RUNNING : G_strLastErrMsg = "実行中のほかのサービスが依存しているサービスに対して､ 停止制御が送られました。"
			Case ERROR_DESTROY_OBJECT_OF_OTHER_THREAD : G_strLastErrMsg = "ほかのスレッドが作成したオブジェクトは破棄できません。"
			Case ERROR_DEV_NOT_EXIST : G_strLastErrMsg = "指定されたネットワーク リソースは利用できなくなりました。"
			Case ERROR_DEVICE_ALREADY_REMEMBERED : G_strLastErrMsg = "以前に記憶されていたデバイスを再び記憶しようとしました。"
			Case ERROR_DEVICE_IN_USE : G_strLastErrMsg = "アクティブ プロセスがデバイスを使用しているため､ 接続を解除できません。"
			Case ERROR_DEVICE_NOT_PARTITIONED : G_strLastErrMsg = "テープのロード中にパーティション情報が見つかりませんでした。"
			Case ERROR_DIR_NOT_EMPTY : G_strLastErrMsg = "ディレクトリが空ではありません。"
			Case ERROR_DIR_NOT_ROOT : G_strLastErrMsg = "ディレクトリはサブディレクトリでもルート ディレクトリでもありません。"
			Case ERROR_DIRECT_ACCESS_HANDLE : G_strLastErrMsg = "未処理データ ディスクI/O以外の操作において､ オープンされているディスク パーティションを識別するハンドルを使おうとしています。"
			Case ERROR_DIRECTORY : G_strLastErrMsg = "ディレクトリ名が無効です。"
			Case ERROR_DISCARDED : G_strLastErrMsg = "セグメントはすでに廃棄されており､ ロックできません。"
			Case ERROR_DISK_CHANGE : G_strLastErrMsg = "代替ディスクが挿入されていなかったため､ プログラムが停止しました。"
			Case ERROR_DISK_CORRUPT : G_strLastErrMsg = "ディスク装置が壊れていて読み取ることができません。"
			Case ERROR_DISK_FULL : G_strLastErrMsg = "ディスク上に十分な容量がありません。"
			Case ERROR_DISK_OPERATION_FAILED : G_strLastErrMsg = "ハード ディスクへのアクセス中にディスク操作に失敗し､ 再試行も失敗しました。"
			Case ERROR_DISK_RECALIBRATE_FAILED : G_strLastErrMsg = "ハード ディスクへのアクセス中に再キャリブレート操作に失敗し､ 再試行も失敗しました。"
			Case ERROR_DISK_RESET_FAILED : G_strLastErrMsg = "ハード ディスクへのアクセス中にディスク コントローラのリセットが必要になりましたが､ それにも失敗しました。"
			Case ERROR_DLL_INIT_FAILED : G_strLastErrMsg = "DLL初期化ルーチンが失敗しました。"
			Case ERROR_DOMAIN_EXISTS : G_strLastErrMsg = "指定されたドメインはすでに存在しています。"
			Case ERROR_DOMAIN_LIMIT_EXCEEDED : G_strLastErrMsg = "このリリースに対するサーバー当たりのドメイン数の制限を超えようとしました。"
			Case ERROR_DOMAIN_TRUST_INCONSISTENT : G_strLastErrMsg = "ドメインの名前やセキュリティID (SID) が､ そのドメインに対する信頼情報と整合性がありません。"
			Case ERROR_DRIVE_LOCKED : G_strLastErrMsg = "ディスクは使用中か､ またはほかのプロセスがロックしています。"
			Case ERROR_DUP_DOMAINNAME : G_strLastErrMsg = "ワークグループやドメインの名前がネットワーク上のほかのコンピュータによってすでに使われています。"
			Case ERROR_DUP_NAME : G_strLastErrMsg = "ネットワーク上に重複する名前が存在します。"
			Case ERROR_DUPLICATE_SERVICE_NAME : G_strLastErrMsg = "名前は､ サービス名またはサービス表示名として使われています。"
			Case ERROR_DYNLINK_FROM_INVALID_RING : G_strLastErrMsg = "オペレーティング システムはこのアプリケーション プログラムを実行できません。"
			Case ERROR_EA_ACCESS_DENIED : G_strLastErrMsg = "EAへのアクセスが拒否されました。"
			Case ERROR_EA_FILE_CORRUPT : G_strLastErrMsg = "マウントされているファイル システム上のEAファイルが壊れています。"
			Case ERROR_EA_LIST_INCONSISTENT : G_strLastErrMsg = "EAが一貫していません。"
			Case ERROR_EA_TABLE_FULL : G_strLastErrMsg = "マウントされているファイル システム上にあるEAファイル中のEAテーブルがいっぱいです。"
			Case ERROR_EAS_DIDNT_FIT : G_strLastErrMsg = "EAがバッファに収まりませんでした。"
			Case ERROR_EAS_NOT_SUPPORTED : G_strLastErrMsg = "マウントされているファイル システムが拡張属性をサポートしていません。"
			Case ERROR_END_OF_MEDIA : G_strLastErrMsg = "操作中にテープの終端に達しました。"
			Case ERROR_ENVVAR_NOT_FOUND : G_strLastErrMsg = "システムは入力された環境オプションを見つけることができませんでした。"
			Case ERROR_EOM_OVERFLOW : G_strLastErrMsg = "テープの物理的な終端に達しました。"
			Case ERROR_EVENTLOG_CANT_START : G_strLastErrMsg = "イベント ログ ファイルをオープンできかったため､ イベント ログ サービスは開始されませんでした。"
			Case ERROR_EVENTLOG_FILE_CHANGED : G_strLastErrMsg = "イベント ログ ファイルが読み出し操作中に変更されました。"
			Case ERROR_EVENTLOG_FILE_CORRUPT : G_strLastErrMsg = "イベント ログ用ログファイルの1つが壊れています。"
			Case ERROR_EXCEPTION_IN_SERVICE : G_strLastErrMsg = "制御要求の処理中に､ サービス内で例外が発生しました。"
			Case ERROR_EXCL_SEM_ALREADY_OWNED : G_strLastErrMsg = "ほかのプロセスが専用のセマフォを所有しています。"
			' The same text is stored for several loader codes: ERROR_EXE_MARKED_INVALID,
			' ERROR_INFLOOP_IN_RELOC_CHAIN, ERROR_INVALID_MINALLOCSIZE, ERROR_INVALID_MODULETYPE,
			' ERROR_INVALID_ORDINAL, ERROR_INVALID_SEGDPL, ERROR_INVALID_STACKSEG,
			' ERROR_INVALID_STARTING_CODESEG and ERROR_ITERATED_DATA_EXCEEDS_64k. The message by
			' itself does not identify which of these occurred; G_lngLastErr does.
			Case ERROR_EXE_MARKED_INVALID : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_EXTENDED_ERROR : G_strLastErrMsg = "拡張エラーが発生しました。"
			Case ERROR_FAIL_I24 : G_strLastErrMsg = "INT 24におけるエラーです。"
			Case ERROR_FAILED_SERVICE_CONTROLLER_CONNECT : G_strLastErrMsg = "サービス プロセスはサービス コントローラに接続できませんでした。"
			Case ERROR_FILE_CORRUPT : G_strLastErrMsg = "ファイルまたはディレクトリが壊れており､ 読み取ることができません。"
			Case ERROR_FILE_EXISTS : G_strLastErrMsg = "ファイルは存在します。"
			Case ERROR_FILE_INVALID : G_strLastErrMsg = "ファイルのボリュームが外部的に交換されており､ オープンされているファイルは有効でなくなりました。"
			' Worked path: if the last Declare call left 2, Err.LastDllError reads 2 and
			' G_lngLastErr becomes 2. The Select passes the earlier labels and stops here, and
			' G_strLastErrMsg receives the file-not-found text. Both fields keep these values
			' until the next call to G_GetWinErrMsg, even if other Declare calls run in between.
			Case ERROR_FILE_NOT_FOUND : G_strLastErrMsg = "システムは指定されたファイルを見つけることができません。"
			Case ERROR_FILEMARK_DETECTED : G_strLastErrMsg = "テープ アクセスはファイルマークに達しました。"
			Case ERROR_FILENAME_EXCED_RANGE : G_strLastErrMsg = "ファイル名または拡張子が長すぎます。"
			Case ERROR_FLOPPY_BAD_REGISTERS : G_strLastErrMsg = "フロッピー ディスク コントローラは整合性のない結果をレジスタに返しました。"
			Case ERROR_FLOPPY_ID_MARK_NOT_FOUND : G_strLastErrMsg = "フロッピー ディスク上にIDアドレス マークが見つかりませんでした。"
			Case ERROR_FLOPPY_WRONG_CYLINDER : G_strLastErrMsg = "フロッピー ディスクのセクタIDフィールドと､ フロッピー ディスク コントローラ トラック アドレスが違います。"
			Case ERROR_FLOPPY_UNKNOWN_ERROR : G_strLastErrMsg = "フロッピー ディスク コントローラは､ フロッピー ディスク ドライバが認識しないエラーを報告しました。"
			Case ERROR_FULL_BACKUP : G_strLastErrMsg = "完全バックアップが必要でした。"
			Case ERROR_FULLSCREEN_MODE : G_strLastErrMsg = "要求された操作はフルスクリーン モードで実行できません。"
			Case ERROR_GEN_FAILURE : G_strLastErrMsg = "システムにアタッチしているデバイスが機能していません。"
			Case ERROR_GENERIC_NOT_MAPPED : G_strLastErrMsg = "一般アクセスが､ すでに一般以外のアクセスにマップされているはずのアクセス マスクに含まれていることを示します。"
			Case ERROR_GROUP_EXISTS : G_strLastErrMsg = "指定されたグループはすでに存在しています。"
			Case ERROR_HANDLE_DISK_FULL : G_strLastErrMsg = "ディスクがいっぱいです。"
			' 38 stores text here. It reports end of file, which a read loop may expect. As with
			' other such codes, the routine draws no line between an expected stop and a failure,
			' so the caller must test G_lngLastErr.
			Case ERROR_HANDLE_EOF : G_strLastErrMsg = "EOFに達しました。"
			Case ERROR_HOOK_NEEDS_HMOD : G_strLastErrMsg = "モジュール ハンドルを持たない非ローカル フックは設定できません。"
			Case ERROR_HOOK_NOT_INSTALLED : G_strLastErrMsg = "フックがインストールされていません。"
			Case ERROR_HOTKEY_ALREADY_REGISTERED : G_strLastErrMsg = "ホット キーはすでに登録されています。"
			Case ERROR_HOTKEY_NOT_REGISTERED : G_strLastErrMsg = "ホット キーは登録されていません。"
			Case ERROR_HWNDS_HAVE_DIFF_PARENT : G_strLastErrMsg = "すべてのDeferWindowPosのHWNDは同じ親ウィンドウを持っていなければなりません。"
			Case ERROR_ILL_FORMED_PASSWORD : G_strLastErrMsg = "パスワード更新時に､ 新規パスワードは許されない値が含まれています。"
			Case ERROR_INC_BACKUP : G_strLastErrMsg = "増分バックアップが必要でした。"
			Case ERROR_INFLOOP_IN_RELOC_CHAIN : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INSUFFICIENT_BUFFER : G_strLastErrMsg = "システム コールに渡されたデータ領域が小さすぎます。"
			Case ERROR_INTERNAL_DB_CORRUPTION : G_strLastErrMsg = "致命的なメディアの失敗またはディスク上のデータ構造の破壊によるエラー発生しました。"
			Case ERROR_INTERNAL_DB_ERROR : G_strLastErrMsg = "ローカル セキュリティ認可 (LSA) データベースの内部に､ 一貫していない部分が含まれています。"
			Case ERROR_INTERNAL_ERROR : G_strLastErrMsg = "SAMサーバーがそのデータベース内部で一貫性エラーに遭遇した、これ以降SAMの操作はできません。"
			Case ERROR_INVALID_ACCEL_HANDLE : G_strLastErrMsg = "アクセラレータ テーブル ハンドルが無効です。"
			Case ERROR_INVALID_ACCESS : G_strLastErrMsg = "アクセス コードが無効です。"
			Case ERROR_INVALID_ACCOUNT_NAME : G_strLastErrMsg = "提供された名前は適切な形式のアカウント名ではありません。"
			Case ERROR_INVALID_ACL : G_strLastErrMsg = "ACL構造体が有効ではないことを示します。"
			Case ERROR_INVALID_ADDRESS : G_strLastErrMsg = "無効なアドレスにアクセスしようとしました。"
			Case ERROR_INVALID_AT_INTERRUPT_TIME : G_strLastErrMsg = "割り込み時に排他的セマフォを要求することはできません。"
			Case ERROR_INVALID_BLOCK : G_strLastErrMsg = "記憶域コントロール ブロックのアドレスが無効です。"
			Case ERROR_INVALID_BLOCK_LENGTH : G_strLastErrMsg = "複数ボリュームのパーティションの新しいテープにアクセスするときに､ 現在のブロック サイズが正しくありません。"
			Case ERROR_INVALID_CATEGORY : G_strLastErrMsg = "アプリケーション プログラムによるIOCTLコールが正しくありません。"
			Case ERROR_INVALID_COMBOBOX_MESSAGE : G_strLastErrMsg = "無効なメッセージです。コンボ ボックスがエディット コントロールを持っていません。"
			Case ERROR_INVALID_COMPUTERNAME : G_strLastErrMsg = "指定されたコンピュータ名の形式が無効です。"
			Case ERROR_INVALID_CURSOR_HANDLE : G_strLastErrMsg = "マウス カーソルのハンドルが無効です。"
			Case ERROR_INVALID_DATA : G_strLastErrMsg = "データが無効です。"
			Case ERROR_INVALID_DATATYPE : G_strLastErrMsg = "指定されたデータ型が無効です。"
			Case ERROR_INVALID_DOMAIN_ROLE : G_strLastErrMsg = "ドメインを現在の役割のままにしながら要求された操作を完了することができないことを示します。"
			Case ERROR_INVALID_DOMAIN_STATE : G_strLastErrMsg = "ドメインが不正な状態にあり望ましい操作を実行できないことを示します。"
			Case ERROR_INVALID_DOMAINNAME : G_strLastErrMsg = "指定されたドメイン名の形式が無効です。"
			Case ERROR_INVALID_DRIVE : G_strLastErrMsg = "システムは指定されたドライブを見つけることができません。"
			Case ERROR_INVALID_DWP_HANDLE : G_strLastErrMsg = "ウィンドウ位置構造体のハンドルが無効です。"
			Case ERROR_INVALID_EA_HANDLE : G_strLastErrMsg = "指定されたEAハンドルが無効です。"
			Case ERROR_INVALID_EA_NAME : G_strLastErrMsg = "指定されたEA名が無効です。"
			Case ERROR_INVALID_EDIT_HEIGHT : G_strLastErrMsg = "高さは256未満でなければなりません。"
			Case ERROR_INVALID_ENVIRONMENT : G_strLastErrMsg = "指定された環境が無効です。"
			Case ERROR_INVALID_EVENT_COUNT : G_strLastErrMsg = "指定されたセマフォ イベントの数が正しくありません。"
			Case ERROR_INVALID_EVENTNAME : G_strLastErrMsg = "指定されたイベント名の形式が無効です。"
			Case ERROR_INVALID_EXE_SIGNATURE : G_strLastErrMsg = "引数 はWindows/NTモードでは実行できません。"
			Case ERROR_INVALID_FILTER_PROC : G_strLastErrMsg = "フィルタ プロシージャが無効です。"
			Case ERROR_INVALID_FLAG_NUMBER : G_strLastErrMsg = "渡されたフラグが正しくありません。"
			Case ERROR_INVALID_FLAGS : G_strLastErrMsg = "フラグが無効です。"
			Case ERROR_INVALID_FORM_NAME : G_strLastErrMsg = "フォーム名が無効です。"
			Case ERROR_INVALID_FORM_SIZE : G_strLastErrMsg = "フォームのサイズが無効です。"
			Case ERROR_INVALID_FUNCTION : G_strLastErrMsg = "関数が正しくありません。"
			Case ERROR_INVALID_GROUP_ATTRIBUTES : G_strLastErrMsg = "指定された属性が無効です。または､ 指定された属性が､ グループ全体に対する属性と矛盾しています。"
			Case ERROR_INVALID_GROUPNAME : G_strLastErrMsg = "指定されたグループ名の形式が無効です。"
			Case ERROR_INVALID_GW_COMMAND : G_strLastErrMsg = "GW_*コマンドが無効です。"
			Case ERROR_INVALID_HANDLE : G_strLastErrMsg = "内部ファイル識別子が正しくありません。"
			Case ERROR_INVALID_HOOK_FILTER : G_strLastErrMsg = "フック フィルタの種類が無効です。"
			Case ERROR_INVALID_HOOK_HANDLE : G_strLastErrMsg = "フック ハンドルが無効です。"
			Case ERROR_INVALID_ICON_HANDLE : G_strLastErrMsg = "アイコン ハンドルが無効です。"
			Case ERROR_INVALID_ID_AUTHORITY : G_strLastErrMsg = "提供された値は､ 識別子認可に対して無効な値です。"
			Case ERROR_INVALID_INDEX : G_strLastErrMsg = "インデックスが無効です。"
			Case ERROR_INVALID_LB_MESSAGE : G_strLastErrMsg = "単一選択リスト ボックスに対するメッセージが無効です。"
			Case ERROR_INVALID_LEVEL : G_strLastErrMsg = "システム コールのレベルが正しくありません。"
			Case ERROR_INVALID_LIST_FORMAT : G_strLastErrMsg = "リストが正しくありません。"
			Case ERROR_INVALID_LOGON_HOURS : G_strLastErrMsg = "ユーザー アカウントに時間制限があるため､ この時点ではログオンできません。"
			Case ERROR_INVALID_LOGON_TYPE : G_strLastErrMsg = "ログオンの種類が要求されたことに対して､ 無効な値が提供されたことを示します。"
			Case ERROR_INVALID_MEMBER : G_strLastErrMsg = "新しいメンバは不正なアカウントの種類を持っているため､ エイリアスに追加できません。"
			Case ERROR_INVALID_MENU_HANDLE : G_strLastErrMsg = "メニュー ハンドルが無効です。"
			Case ERROR_INVALID_MESSAGE : G_strLastErrMsg = "ウィンドウは送られたメッセージを処理できません。"
			Case ERROR_INVALID_MESSAGEDEST : G_strLastErrMsg = "指定されたメッセージの送り先の形式が無効です。"
			Case ERROR_INVALID_MESSAGENAME : G_strLastErrMsg = "指定されたメッセージ名の形式が無効です。"
			Case ERROR_INVALID_MINALLOCSIZE : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_MODULETYPE : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_MSGBOX_STYLE : G_strLastErrMsg = "メッセージ ボックスのスタイルが無効です。"
			Case ERROR_INVALID_NAME : G_strLastErrMsg = "ファイル名､ ディレクトリ名､ またはボリューム ラベルが構文的に正しくありません。"
			Case ERROR_INVALID_NETNAME : G_strLastErrMsg = "指定されたネットワーク名の形式が無効です。"
			Case ERROR_INVALID_ORDINAL : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_OWNER : G_strLastErrMsg = "オブジェクトのオーナーとして特定のセキュリティIDを割り当てることができません。"
			Case ERROR_INVALID_PARAMETER : G_strLastErrMsg = "パラメータが正しくありません。"
			Case ERROR_INVALID_PASSWORD : G_strLastErrMsg = "指定されたネットワーク パスワードが正しくありません。"
			Case ERROR_INVALID_PASSWORDNAME : G_strLastErrMsg = "指定されたパスワードの形式が無効です。"
			Case ERROR_INVALID_PIXEL_FORMAT : G_strLastErrMsg = "ピクセル フォーマットが無効です。"
			Case ERROR_INVALID_PRIMARY_GROUP : G_strLastErrMsg = "オブジェクトのプライマリ グループとして特定のセキュリティIDを割り当てることができないことを示します。"
			Case ERROR_INVALID_PRINTER_COMMAND : G_strLastErrMsg = "プリンタのコマンドが無効です。"
			Case ERROR_INVALID_PRINTER_NAME : G_strLastErrMsg = "プリンタ名が無効です。"
			Case ERROR_INVALID_PRINTER_STATE : G_strLastErrMsg = "プリンタの状態が無効です。"
			Case ERROR_INVALID_PRIORITY : G_strLastErrMsg = "指定された優先順位が無効です。"
			' The text for this code mentions 0x7FFF, which is 32767. That equals Short.MaxValue,
			' the largest value any Short constant in this file can hold.
			Case ERROR_INVALID_SCROLLBAR_RANGE : G_strLastErrMsg = "スクロール バーの範囲が0x7FFFを超えています。"
			Case ERROR_INVALID_SECURITY_DESCR : G_strLastErrMsg = "SECURITY_DESCRIPTOR構造体が無効であることを示します。"
			Case ERROR_INVALID_SEGDPL : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_SEGMENT_NUMBER : G_strLastErrMsg = "システムは､ 正しくない番号のセグメントを検出しました。"
			Case ERROR_INVALID_SEPARATOR_FILE : G_strLastErrMsg = "指定されたセパレータ ファイルは無効です。"
			Case ERROR_INVALID_SERVER_STATE : G_strLastErrMsg = "SAMサーバーが不正な状態にあり､ 望ましい操作を実行できないことを示します。"
			Case ERROR_INVALID_SERVICE_ACCOUNT : G_strLastErrMsg = "アカウント名が無効か､ または存在しません。"
			Case ERROR_INVALID_SERVICE_CONTROL : G_strLastErrMsg = "要求された制御はこのサービスのために有効になりません。"
			Case ERROR_INVALID_SERVICE_LOCK : G_strLastErrMsg = "指定されたサービス データベース ロックが無効です。"
			Case ERROR_INVALID_SERVICENAME : G_strLastErrMsg = "指定されたサービス名の形式が無効です。"
			Case ERROR_INVALID_SHARENAME : G_strLastErrMsg = "指定された共有名の形式が無効です。"
			Case ERROR_INVALID_SHOWWIN_COMMAND : G_strLastErrMsg = "ShowWindowコマンドが無効です。"
			Case ERROR_INVALID_SID : G_strLastErrMsg = "SID構造体が無効であることを示します。"
			Case ERROR_INVALID_SIGNAL_NUMBER : G_strLastErrMsg = "ポストされたシグナルが正しくありません。"
			Case ERROR_INVALID_SPI_VALUE : G_strLastErrMsg = "SPI_*パラメータが無効です。"
			Case ERROR_INVALID_STACKSEG : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_STARTING_CODESEG : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_SUB_AUTHORITY : G_strLastErrMsg = "2次認可値は､ 特定の使用に対しては無効であることを示します。"
			Case ERROR_INVALID_TARGET_HANDLE : G_strLastErrMsg = "対象となる内部ファイル識別子が正しくありません。"
			Case ERROR_INVALID_THREAD_ID : G_strLastErrMsg = "スレッドIDが無効です。"
			Case ERROR_INVALID_TIME : G_strLastErrMsg = "指定された時間が無効です。"
			Case ERROR_INVALID_USER_BUFFER : G_strLastErrMsg = "供給されたユーザー バッファは､ 要求された操作に対しては無効です。"
			Case ERROR_INVALID_VERIFY_SWITCH : G_strLastErrMsg = "「書き込み時に照合」スイッチ パラメータ値が正しくありません。"
			Case ERROR_INVALID_WINDOW_HANDLE : G_strLastErrMsg = "ウィンドウ ハンドルが無効です。"
			Case ERROR_INVALID_WINDOW_STYLE : G_strLastErrMsg = "ウィンドウのスタイルが無効です。"
			Case ERROR_INVALID_WORKSTATION : G_strLastErrMsg = "ユーザー アカウントが制限されており､ ログオン元のワークステーションからログオンすることができません。"
			Case ERROR_IO_DEVICE : G_strLastErrMsg = "I/Oデバイス エラーのため要求を実行できませんでした。"
			Case ERROR_IO_INCOMPLETE : G_strLastErrMsg = "重複I/Oイベントがシグナル状態ではありません。"
			Case ERROR_IO_PENDING : G_strLastErrMsg = "重複I/O操作が進行中です。"
			Case ERROR_IOPL_NOT_ENABLED : G_strLastErrMsg = "現在､ オペレーティング システムは､ このアプリケーションを実行するように構成されていません。"
			' This text holds two full sentences in one literal with no line break between them.
			' The two multi-line messages use ControlChars.Lf, but this one does not, so a caller
			' showing it in a narrow control has to rely on wrapping.
			Case ERROR_IRQ_BUSY : G_strLastErrMsg = "ほかのデバイスと割り込み要求 (IRQ) を共有していたデバイスはオープンできません。そのIRQを使用しているほかのデバイスのうち､ 少なくとも1つはすでにオープンされました。"
			Case ERROR_IS_JOIN_PATH : G_strLastErrMsg = "利用可能なリソースが不足しているため､ このコマンドを処理できません。"
			Case ERROR_IS_JOIN_TARGET : G_strLastErrMsg = "以前に結合されているドライブを含むドライブに対しては､ JOINコマンドまたはSUBSTコマンドは使えません。"
			Case ERROR_IS_JOINED : G_strLastErrMsg = "すでに結合されているドライブ上でJOINコマンドまたはSUBSTコマンドを使おうとしました。"
			Case ERROR_IS_SUBST_PATH : G_strLastErrMsg = "指定されたパスは代替されています。"
			Case ERROR_IS_SUBST_TARGET : G_strLastErrMsg = "ドライブを結合または代替しようとしましたが､ 対象としているドライブ上のディレクトリに､ 以前の代替ドライブがあります。"
			Case ERROR_IS_SUBSTED : G_strLastErrMsg = "すでに代替されているドライブ上でJOINコマンドまたはSUBSTコマンドを使おうとしました。"
			Case ERROR_ITERATED_DATA_EXCEEDS_64k : G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_JOIN_TO_JOIN : G_strLastErrMsg = "すでに結合されたドライブ上のディレクトリにシステムがドライブを結合しようとしました。"
			Case ERROR_JOIN_TO_SUBST : G_strLastErrMsg = "すでに代替されたドライブ上のディレクトリにシステムがドライブを結合しようとしました。"
			' ERROR_PUBLIC_ONLY_HOOK stores this same text. Only G_lngLastErr separates the two
			' codes.
			Case ERROR_JOURNAL_HOOK_SET : G_strLastErrMsg = "このフックはグローバルでしか設定できません。"
			' This is the first of many cases that recognise a code but store an empty string. To
			' a caller, that result looks the same as an unlisted code handled by Case Else. A
			' caller that shows text should fall back to G_lngLastErr whenever the message is
			' empty.
			Case ERROR_KEY_DELETED : G_strLastErrMsg = ""
			Case ERROR_KEY_HAS_CHILDREN : G_strLastErrMsg = "消去しようとしたキーはサブキーを含みます。"
			Case ERROR_LABEL_TOO_LONG : G_strLastErrMsg = ""
			' The three lines are joined with ControlChars.Lf, a bare line feed (character 10)
			' rather than a CR+LF pair. The text breaks into lines only where the display honours
			' a lone line feed, as a message box does.
			Case ERROR_LAST_ADMIN : G_strLastErrMsg = "追加・既存ユーザーの特権許可を無効にしようとした結果で不成功に終わった場合は、" + ControlChars.Lf + "ローカル・グループのローカル・グループ" + ControlChars.Lf + "バックアップ・オペレータのように管理できるメンバを消去できません。"
			Case ERROR_LB_WITHOUT_TABSTOPS : G_strLastErrMsg = "ラベル ボックスはタブ ストップを持つことができません。"
			Case ERROR_LISTBOX_ID_NOT_FOUND : G_strLastErrMsg = "ID番号3 を持つリスト ボックスは存在しません。"
			Case ERROR_LM_CROSS_ENCRYPTION_REQUIRED : G_strLastErrMsg = "指定されたドメインは既存のNetLogonの信頼関係を支持するサーバーをを持ちません。全てのレガシーNETLOGON信頼ではこの機能が必要です。"
			Case ERROR_LOCAL_USER_SESSION_KEY : G_strLastErrMsg = "セッション キーはすでに設定されています。再度変更はできません。"
			Case ERROR_LOCK_FAILED : G_strLastErrMsg = "すでに他のプロセスがロックしているファイル領域をロックしようとしました。"
			Case ERROR_LOCK_VIOLATION : G_strLastErrMsg = "ほかのプロセスがまだ使用しているロックを取得しようとしました。"
			Case ERROR_LOCKED : G_strLastErrMsg = "必要なリソースはほかのユーザーが現在使用中です。"
			Case ERROR_LOG_FILE_FULL : G_strLastErrMsg = "書き込まれるログ ファイルがいっぱいになっています。"
			Case ERROR_LOGON_FAILURE : G_strLastErrMsg = "システムにログオンできませんでした。"
			Case ERROR_LOGON_NOT_GRANTED : G_strLastErrMsg = "指定されたユーザーのログオンは許可されていません。"
			Case ERROR_LOGON_SESSION_COLLISION : G_strLastErrMsg = "コピーしようとしたログオンIDはすでにシステム上に存在します。"
			Case ERROR_LOGON_SESSION_EXISTS : G_strLastErrMsg = "ほかのセッションですでに使われているログオンIDを使おうとしました。"
			Case ERROR_LOGON_TYPE_NOT_GRANTED : G_strLastErrMsg = "要求されたログオンの種類はこのコンピュータでは利用できません。"
			Case ERROR_LUIDS_EXHAUSTED : G_strLastErrMsg = "今後のLUIDはありません。"
			Case ERROR_MAPPED_ALIGNMENT : G_strLastErrMsg = "ページングされたシステム上の2MBページへのマッピングはページ境界に揃えられなければなりません。"
			Case ERROR_MAX_THRDS_REACHED : G_strLastErrMsg = "処理できるスレッド数のシステム制限に達しました。"
			Case ERROR_MEDIA_CHANGED : G_strLastErrMsg = ""
			Case ERROR_MEMBER_IN_ALIAS : G_strLastErrMsg = "指定されたメンバーがすでにエイリアスに追加されています。"
			Case ERROR_MEMBER_IN_GROUP : G_strLastErrMsg = "指定されたユーザーがすでにグループのメンバーです。"
			Case ERROR_MEMBER_NOT_IN_ALIAS : G_strLastErrMsg = "指定されたメンバーはすでにエイリアスのメンバーではありません。"
			' 1320 (ERROR_MEMBER_IN_GROUP) stores text, but its counterpart 1321 here leaves an
			' empty string. In contrast, 1378 (ERROR_MEMBER_IN_ALIAS) and 1377
			' (ERROR_MEMBER_NOT_IN_ALIAS) both store text. So in a pair of codes like these, one
			' may yield a message and the other may not.
			Case ERROR_MEMBER_NOT_IN_GROUP : G_strLastErrMsg = ""
			Case ERROR_MEMBERS_PRIMARY_GROUP : G_strLastErrMsg = "プライマリ グループであるメンバーを消去することができません。"
			Case ERROR_META_EXPANSION_TOO_LONG : G_strLastErrMsg = "*または？を代替したワイルドカード パターンを含む引数 が長すぎます。"
			Case ERROR_METAFILE_NOT_SUPPORTED : G_strLastErrMsg = "当該ターゲット デバイスはメタファイルをサポートしていません。"
			Case ERROR_MOD_NOT_FOUND : G_strLastErrMsg = "リストされたモジュールを見つけることができません。"
			Case ERROR_MORE_DATA : G_strLastErrMsg = "渡されたデータまたはバッファが大きすぎます。"
			Case ERROR_MORE_WRITES : G_strLastErrMsg = "シリアルI/Oでほかにも書き込み処理の完了を待っている書き込み処理がある時に、 自動書き込み処理を試みました。"
			Case ERROR_MR_MID_NOT_FOUND : G_strLastErrMsg = "システムはメッセージに対するメッセージ番号を見つけることができませんでした。"
			Case ERROR_NEGATIVE_SEEK : G_strLastErrMsg = ""
			Case ERROR_NESTING_NOT_ALLOWED : G_strLastErrMsg = "オペレーティング システムは 引数 にエラーを返すことができません。"
			Case ERROR_NET_WRITE_FAULT : G_strLastErrMsg = "ネットワーク書式エラーです。"
			Case ERROR_NETLOGON_NOT_STARTED : G_strLastErrMsg = "NETLOGONサービスが起動されていない。"
			Case ERROR_NETNAME_DELETED : G_strLastErrMsg = "ネットワーク名が削除されました。"
			Case ERROR_NETWORK_ACCESS_DENIED : G_strLastErrMsg = "ネットワーク アクセスは拒絶されました。"
			Case ERROR_NETWORK_BUSY : G_strLastErrMsg = "ネットワーク アダプタはビジーです。"
			' This literal also ends with a trailing space, which is kept in the stored message.
			Case ERROR_NO_BROWSER_SERVERS_FOUND : G_strLastErrMsg = "使用可能なブラウザ サーバーの一覧表をシステムが受信できませんでした。 "
			Case ERROR_NO_DATA : G_strLastErrMsg = "パイプはウォームアップ段階ですが、 データが設定されていません。"
			Case ERROR_NO_DATA_DETECTED : G_strLastErrMsg = "テープのデータ ブロックが壊れています。"
			Case ERROR_NO_IMPERSONATION_TOKEN : G_strLastErrMsg = ""
			Case ERROR_NO_INHERITANCE : G_strLastErrMsg = ""
			Case ERROR_NO_LOG_SPACE : G_strLastErrMsg = "現在のトランザクションを完了させるためのクライアントシステムで、記録用領域が足りません。"
			Case ERROR_NO_LOGON_SERVERS : G_strLastErrMsg = "ドメインへのログオン時に利用可能なドメイン コントローラがありません。"
			Case ERROR_NO_MEDIA_IN_DRIVE : G_strLastErrMsg = "ドライブ上にディスクがありません。"
			Case ERROR_NO_MORE_FILES : G_strLastErrMsg = "これ以上ファイルはありません。"
			' 259 stores text here. An enumeration loop that stops on this code can test
			' G_lngLastErr = ERROR_NO_MORE_ITEMS, a test that does not depend on the language or
			' wording of the stored message.
			Case ERROR_NO_MORE_ITEMS : G_strLastErrMsg = "これ以上データはありません。"
			Case ERROR_NO_MORE_SEARCH_HANDLES : G_strLastErrMsg = "ネットワーク プロバイダの検索ハンドルがありません。"
			Case ERROR_NO_NET_OR_BAD_PATH : G_strLastErrMsg = ""
			Case ERROR_NO_NETWORK : G_strLastErrMsg = ""
			Case ERROR_NO_PROC_SLOTS : G_strLastErrMsg = "システムはほかのプロセスと並行して処理しています。できるだけ速く再試行してください。"
			Case ERROR_NO_QUOTAS_FOR_ACCOUNT : G_strLastErrMsg = ""
			Case ERROR_NO_SCROLLBARS : G_strLastErrMsg = ""
			Case ERROR_NO_SECURITY_ON_OBJECT : G_strLastErrMsg = ""
			Case ERROR_NO_SHUTDOWN_IN_PROGRESS : G_strLastErrMsg = "マシンをロックしましたという原型を試みることを閉めてください。いいえ実行されたか、 シャットダウンされるコンピュータはありません。"
			Case ERROR_NO_SIGNAL_SENT : G_strLastErrMsg = ""
			Case ERROR_NO_SPOOL_SPACE : G_strLastErrMsg = "印刷のために利用できるスプール領域がシステムにありません。"
			Case ERROR_NO_SUCH_ALIAS : G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_DOMAIN : G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_GROUP : G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_LOGON_SESSION : G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_MEMBER : G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_PACKAGE : G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_PRIVILEGE : G_strLastErrMsg = ""
			' Among the NO_SUCH_ cases, 1317 here is the only one that stores text. The other
			' seven (1312, 1313, 1319, 1355, 1364, 1376 and 1387) all leave an empty string, so in
			' this family only a missing user gives a readable message.
			Case ERROR_NO_SUCH_USER : G_strLastErrMsg = "指定されたユーザーが存在しません。"
			Case ERROR_NO_SYSTEM_MENU : G_strLastErrMsg = "子ウィンドウにシステム メニューがありません。"
			Case ERROR_NO_TOKEN : G_strLastErrMsg = "スレッドがトークンを持っていません。"
			Case ERROR_NO_TRUST_LSA_SECRET : G_strLastErrMsg = ""
			Case ERROR_NO_TRUST_SAM_ACCOUNT : G_strLastErrMsg = "信頼されるドメインのNTドメイン コントローラにSAMアカウントがありません。"
			Case ERROR_NO_UNICODE_TRANSLATION : G_strLastErrMsg = "システムは指定されたユーザーのためにUnicodeへの一貫した変換を実行できませんでした。"
			Case ERROR_NO_USER_SESSION_KEY : G_strLastErrMsg = "ユーザー セッション キーは存在しません。"
			Case ERROR_NO_VOLUME_LABEL : G_strLastErrMsg = "ボリューム ラベルが見つかりませんでした。"
			Case ERROR_NO_WILDCARD_CHARACTERS : G_strLastErrMsg = "ダイアログ ボックスにワイルドカード文字は含まれていません。"
			Case ERROR_NOACCESS : G_strLastErrMsg = ""
			Case ERROR_NOLOGON_INTERDOMAIN_TRUST_ACCOUNT : G_strLastErrMsg = ""
			Case ERROR_NOLOGON_SERVER_TRUST_ACCOUNT : G_strLastErrMsg = ""
			Case ERROR_NOLOGON_WORKSTATION_TRUST_ACCOUNT : G_strLastErrMsg = ""
			Case ERROR_NON_MDICHILD_WINDOW : G_strLastErrMsg = ""
			Case ERROR_NONE_MAPPED : G_strLastErrMsg = "いずれの名前または定義されたSIDと一致するものは存在しませんでした。"
			Case ERROR_NOT_ALL_ASSIGNED : G_strLastErrMsg = "すべての特別な項目はユーザーに割り当てられるわけではありません。"
			Case ERROR_NOT_CHILD_WINDOW : G_strLastErrMsg = ""
			Case ERROR_NOT_CONNECTED : G_strLastErrMsg = ""
			Case ERROR_NOT_CONTAINER : G_strLastErrMsg = ""
			Case ERROR_NOT_DOS_DISK : G_strLastErrMsg = ""
			Case ERROR_NOT_ENOUGH_MEMORY : G_strLastErrMsg = ""
			Case ERROR_NOT_ENOUGH_QUOTA : G_strLastErrMsg = ""
			Case ERROR_NOT_ENOUGH_SERVER_MEMORY : G_strLastErrMsg = ""
			Case ERROR_NOT_JOINED : G_strLastErrMsg = ""
			Case ERROR_NOT_LOCKED : G_strLastErrMsg = ""
			Case ERROR_NOT_LOGON_PROCESS : G_strLastErrMsg = ""
			' Between 283 and 316, only two codes are declared: 288 here, which stores text, and
			' ERROR_TOO_MANY_POSTS at 298, which stores an empty string. Any other value in that
			' span, such as 290 or 300, goes to Case Else.
			Case ERROR_NOT_OWNER : G_strLastErrMsg = "呼び出しているスレッドが指定されたミューテックスのオーナーとならなかったため、 指定されたミューテックス オブジェクトをリリースできませんでした。"
			Case ERROR_NOT_READY : G_strLastErrMsg = "該当デバイスの準備ができていません。"
			Case ERROR_NOT_REGISTRY_FILE : G_strLastErrMsg = ""
			Case ERROR_NOT_SAME_DEVICE : G_strLastErrMsg = ""
			Case ERROR_NOT_SUBSTED : G_strLastErrMsg = "ドライブは現在代理されていません。"
			Case ERROR_NOT_SUPPORTED : G_strLastErrMsg = ""
			Case ERROR_NOTIFY_ENUM_DIR : G_strLastErrMsg = ""
			Case ERROR_NT_CROSS_ENCRYPTION_REQUIRED : G_strLastErrMsg = ""
			Case ERROR_NULL_LM_PASSWORD : G_strLastErrMsg = ""
			Case ERROR_OPEN_FAILED : G_strLastErrMsg = "システムはファイルを開くことができません。"
			Case ERROR_OPEN_FILES : G_strLastErrMsg = "オープンされているファイルがあります。"
			Case ERROR_OPERATION_ABORTED : G_strLastErrMsg = "オペレーションはスレッドの終了またはユーザーの要求により撤回されました。"
			Case ERROR_OUT_OF_PAPER : G_strLastErrMsg = "プリンタには用紙がありません。"
			Case ERROR_OUT_OF_STRUCTURES : G_strLastErrMsg = "呼び出しが必要としている追加構造体を作成できません。"
			Case ERROR_OUTOFMEMORY : G_strLastErrMsg = "操作を完了するのに十分なストレージがありません。"
			Case ERROR_PARTITION_FAILURE : G_strLastErrMsg = ""
			Case ERROR_PASSWORD_EXPIRED : G_strLastErrMsg = ""
			Case ERROR_PASSWORD_RESTRICTION : G_strLastErrMsg = ""
			' ERROR_REQ_NOT_ACCEP stores text that begins with these same words. A caller that
			' matches on message text could confuse the two codes.
			Case ERROR_PATH_BUSY : G_strLastErrMsg = "ネットワーク経路がビジーです。"
			' 3 and ERROR_FILE_NOT_FOUND (2) both store text, with different wording. Code that
			' must tell a missing file from a missing path should branch on G_lngLastErr.
			Case ERROR_PATH_NOT_FOUND : G_strLastErrMsg = "システムは指定されたパスを見つけることができません。"
			Case ERROR_PIPE_BUSY : G_strLastErrMsg = "名前付きパイプの使用はビジーです。"
			Case ERROR_PIPE_CONNECTED : G_strLastErrMsg = "既にパイプは接続されています。"
			Case ERROR_PIPE_LISTENING : G_strLastErrMsg = "再生はパイプを処理でクライアントを待っている。"
			Case ERROR_PIPE_NOT_CONNECTED : G_strLastErrMsg = "クライアントは名前付きパイプに接続していません。"
			Case ERROR_POPUP_ALREADY_ACTIVE : G_strLastErrMsg = ""
			Case ERROR_POSSIBLE_DEADLOCK : G_strLastErrMsg = "デッドロックしている可能性があります。"
			Case ERROR_PRINT_CANCELLED : G_strLastErrMsg = "印刷ジョブは取り消されました。"
			Case ERROR_PRINT_MONITOR_ALREADY_INSTALLED : G_strLastErrMsg = "指定されたプリンタ監視はすでにインストールされています。"
			Case ERROR_PRINT_PROCESSOR_ALREADY_INSTALLED : G_strLastErrMsg = ""
			Case ERROR_PRINTER_ALREADY_EXISTS : G_strLastErrMsg = "プリンタはすでにインストールされています。"
			Case ERROR_PRINTER_DELETED : G_strLastErrMsg = "プリンタは削除されています。"
			Case ERROR_PRINTER_DRIVER_ALREADY_INSTALLED : G_strLastErrMsg = "プリンタ ドライバーがすでにインストールされています。"
			Case ERROR_PRINTER_DRIVER_IN_USE : G_strLastErrMsg = "プリンタ ドライバーは現在使われています。"
			Case ERROR_PRINTQ_FULL : G_strLastErrMsg = ""
			Case ERROR_PRIVATE_DIALOG_INDEX : G_strLastErrMsg = "ダイアログ ボックスのインデックスが使われています。"
			Case ERROR_PRIVILEGE_NOT_HELD : G_strLastErrMsg = "クライアントが要求特権を所有していない。"
			Case ERROR_PROC_NOT_FOUND : G_strLastErrMsg = "指定された手順は存在しません。"
			Case ERROR_PROCESS_ABORTED : G_strLastErrMsg = "プロセスが中止されました。"
			Case ERROR_PUBLIC_ONLY_HOOK : G_strLastErrMsg = "このフックはグローバルでしか設定できません。"
			Case ERROR_READ_FAULT : G_strLastErrMsg = "ディスクからの読み込み時にエラーが発生しました。"
			Case ERROR_REC_NON_EXISTENT : G_strLastErrMsg = ""
			Case ERROR_REDIR_PAUSED : G_strLastErrMsg = "リダイレクタは一時停止しました。"
			Case ERROR_REDIRECTOR_HAS_OPEN_HANDLES : G_strLastErrMsg = "リダイレクタがオープンなハンドルを持っています。"
			' The table is uneven around the registry codes. 1009 to 1013 (ERROR_BADDB through
			' ERROR_CANTWRITE) store text, and 1014 (ERROR_REGISTRY_RECOVERED) stores an empty
			' string. 1015 here and 1016 store text. 1017 (ERROR_NOT_REGISTRY_FILE) and 1018
			' (ERROR_KEY_DELETED) store empty strings again.
			Case ERROR_REGISTRY_CORRUPT : G_strLastErrMsg = "構成レジストリが壊れています。"
			Case ERROR_REGISTRY_IO_FAILED : G_strLastErrMsg = "構成レジストリにI/Oエラーが発生しました。"
			Case ERROR_REGISTRY_RECOVERED : G_strLastErrMsg = ""
			Case ERROR_RELOC_CHAIN_XEEDS_SEGLIM : G_strLastErrMsg = ""
			Case ERROR_REM_NOT_LIST : G_strLastErrMsg = "リモート コンピュータが利用できません。"
			Case ERROR_REMOTE_SESSION_LIMIT_EXCEEDED : G_strLastErrMsg = "要求されたサービスのために許可された遠隔接続の上限に達しました。"
			Case ERROR_REQ_NOT_ACCEP : G_strLastErrMsg = "ネットワーク経路がビジーです。後で試してください。"
			Case ERROR_RESOURCE_DATA_NOT_FOUND : G_strLastErrMsg = "実行可能ファイルに指定されたタイプ、名または言語のリソースが含まれていません。"
			Case ERROR_RESOURCE_LANG_NOT_FOUND : G_strLastErrMsg = "実行可能ファイルに指定された言語リソースが含まれていません。"
			Case ERROR_RESOURCE_NAME_NOT_FOUND : G_strLastErrMsg = "実行可能ファイルに指定された名前リソースが含まれていません。"
			Case ERROR_RESOURCE_TYPE_NOT_FOUND : G_strLastErrMsg = "実行可能ファイルに指定されたタイプ リソースが含まれていません。"
			Case ERROR_REVISION_MISMATCH : G_strLastErrMsg = "管理データベースはアクセシビリティソリューション対策された。"
			Case ERROR_RING2_STACK_IN_USE : G_strLastErrMsg = ""
			Case ERROR_RING2SEG_MUST_BE_MOVABLE : G_strLastErrMsg = ""
			Case ERROR_RPL_NOT_ALLOWED : G_strLastErrMsg = ""
			Case ERROR_RXACT_COMMIT_FAILURE : G_strLastErrMsg = "交換の献納が地方交換手続きのロールバックを引き起こしました。"
			Case ERROR_RXACT_INVALID_STATE : G_strLastErrMsg = "交換の状態はアクティブではない。"
			Case ERROR_SAME_DRIVE : G_strLastErrMsg = "リストされたファイルはコンピュータ上の同じドライブにあってはいけません。"
			Case ERROR_SCREEN_ALREADY_LOCKED : G_strLastErrMsg = "コンピュータはは既に配置された状態です。"
			Case ERROR_SECRET_TOO_LONG : G_strLastErrMsg = "認可情報() を記録するパラメータの秘密値が長すぎます。指定された指定特権認可情報は 128 バイトを超える属性です。"
			Case ERROR_SECTOR_NOT_FOUND : G_strLastErrMsg = "要求されたセクタは見つかりません。二番目のコピーがなかった"
			Case ERROR_SEEK : G_strLastErrMsg = "ディスク上の指定された位置を検索しているときにエラーが発生しました。"
			Case ERROR_SEEK_ON_DEVICE : G_strLastErrMsg = ""
			Case ERROR_SEM_IS_SET : G_strLastErrMsg = ""
			Case ERROR_SEM_NOT_FOUND : G_strLastErrMsg = ""
			Case ERROR_SEM_OWNER_DIED : G_strLastErrMsg = ""
			Case ERROR_SEM_TIMEOUT : G_strLastErrMsg = ""
			Case ERROR_SEM_USER_LIMIT : G_strLastErrMsg = ""
			Case ERROR_SERIAL_NO_DEVICE : G_strLastErrMsg = ""
			Case ERROR_SERVER_DISABLED : G_strLastErrMsg = ""
			Case ERROR_SERVER_HAS_OPEN_HANDLES : G_strLastErrMsg = ""
			Case ERROR_SERVER_NOT_DISABLED : G_strLastErrMsg = ""
			' The service-control codes from 1051 to 1078 are all declared, but their results are
			' mixed. For example, 1059 (ERROR_CIRCULAR_DEPENDENCY) and 1063
			' (ERROR_FAILED_SERVICE_CONTROLLER_CONNECT) store text, while 1056 here, 1058, 1060,
			' 1061 and 1062 store empty strings.
			Case ERROR_SERVICE_ALREADY_RUNNING : G_strLastErrMsg = ""
			Case ERROR_SERVICE_CANNOT_ACCEPT_CTRL : G_strLastErrMsg = ""
			Case ERROR_SERVICE_DATABASE_LOCKED : G_strLastErrMsg = ""
			Case ERROR_SERVICE_DEPENDENCY_DELETED : G_strLastErrMsg = ""
			Case ERROR_SERVICE_DEPENDENCY_FAIL : G_strLastErrMsg = ""
			Case ERROR_SERVICE_DISABLED : G_strLastErrMsg = ""
			Case ERROR_SERVICE_DOES_NOT_EXIST : G_strLastErrMsg = ""
			Case ERROR_SERVICE_EXISTS : G_strLastErrMsg = ""
			Case ERROR_SERVICE_LOGON_FAILED : G_strLastErrMsg = ""
			Case ERROR_SERVICE_MARKED_FOR_DELETE : G_strLastErrMsg = ""
			Case ERROR_SERVICE_NEVER_STARTED : G_strLastErrMsg = ""
			Case ERROR_SERVICE_NO_THREAD : G_strLastErrMsg = ""
			Case ERROR_SERVICE_NOT_ACTIVE : G_strLastErrMsg = ""
			Case ERROR_SERVICE_REQUEST_TIMEOUT : G_strLastErrMsg = ""
			Case ERROR_SERVICE_SPECIFIC_ERROR : G_strLastErrMsg = ""
			Case ERROR_SERVICE_START_HANG : G_strLastErrMsg = ""
			Case ERROR_SESSION_CREDENTIAL_CONFLICT : G_strLastErrMsg = ""
			Case ERROR_SETCOUNT_ON_BAD_LB : G_strLastErrMsg = ""
			Case ERROR_SETMARK_DETECTED : G_strLastErrMsg = ""
			' A code equals this mask only when GetLastError returns exactly &HC0000000, which
			' arrives as -1073741824. Likewise, the warning mask matches only -2147483648, and the
			' informational mask only 1073741824. A code that merely has these bits set among
			' others falls through to Case Else.
			Case ERROR_SEVERITY_ERROR : G_strLastErrMsg = ""
			Case ERROR_SEVERITY_INFORMATIONAL : G_strLastErrMsg = ""
			' A last-error of 0 first matches here, so the success text is given here. Any Case
			' further down with value 0 does not run for that code.
			Case ERROR_SEVERITY_SUCCESS : G_strLastErrMsg = "操作は成功した。"
			Case ERROR_SEVERITY_WARNING : G_strLastErrMsg = ""
			Case ERROR_SHARING_BUFFER_EXCEEDED : G_strLastErrMsg = ""
			Case ERROR_SHARING_PAUSED : G_strLastErrMsg = ""
			Case ERROR_SHARING_VIOLATION : G_strLastErrMsg = ""
			Case ERROR_SHUTDOWN_IN_PROGRESS : G_strLastErrMsg = ""
			Case ERROR_SIGNAL_PENDING : G_strLastErrMsg = ""
			Case ERROR_SIGNAL_REFUSED : G_strLastErrMsg = ""
			Case ERROR_SOME_NOT_MAPPED : G_strLastErrMsg = ""
			Case ERROR_SPECIAL_ACCOUNT : G_strLastErrMsg = ""
			Case ERROR_SPECIAL_GROUP : G_strLastErrMsg = ""
			Case ERROR_SPECIAL_USER : G_strLastErrMsg = ""
			Case ERROR_SPL_NO_ADDJOB : G_strLastErrMsg = ""
			Case ERROR_SPL_NO_STARTDOC : G_strLastErrMsg = ""
			Case ERROR_SPOOL_FILE_NOT_FOUND : G_strLastErrMsg = ""
			Case ERROR_STACK_OVERFLOW : G_strLastErrMsg = ""
			Case ERROR_STATIC_INIT : G_strLastErrMsg = ""
			Case ERROR_SUBST_TO_JOIN : G_strLastErrMsg = ""
			Case ERROR_SUBST_TO_SUBST : G_strLastErrMsg = ""
			' For a last error of 0, the order of the zero-valued Cases decides the message. This
			' one stores an empty string. Moving it above the ERROR_SEVERITY_SUCCESS Case would
			' change the result for 0 from the success text to an empty string.
			Case ERROR_SUCCESS : G_strLastErrMsg = ""
			Case ERROR_SWAPERROR : G_strLastErrMsg = ""
			Case ERROR_SYSTEM_TRACE : G_strLastErrMsg = ""
			Case ERROR_THREAD_1_INACTIVE : G_strLastErrMsg = ""
			Case ERROR_TLW_WITH_WSCHILD : G_strLastErrMsg = ""
			Case ERROR_TOKEN_ALREADY_IN_USE : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_CMDS : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_CONTEXT_IDS : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_LUIDS_REQUESTED : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_MODULES : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_MUXWAITERS : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_NAMES : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_OPEN_FILES : G_strLastErrMsg = "プロセス開コマンドのため、ファイル記憶域用に開いているファイルハンドルは存在しません。"
			Case ERROR_TOO_MANY_POSTS : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SECRETS : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SEM_REQUESTS : G_strLastErrMsg = "システムのために、セマフォは要求がタイムアウトするまで待機し続けます。"
			Case ERROR_TOO_MANY_SEMAPHORES : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SESS : G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SIDS : G_strLastErrMsg = "ユーザー アカウントの SID 最大件数に達したため、ユーザーはグループに追加できません。"
			Case ERROR_TOO_MANY_TCBS : G_strLastErrMsg = "スレッド制御ブロックの最大件数に達しました。"
			Case ERROR_TRANSFORM_NOT_SUPPORTED : G_strLastErrMsg = ""
			Case ERROR_TRUST_FAILURE : G_strLastErrMsg = ""
			' As with the earlier multi-line message, the lines are joined with a bare line feed
			' (character 10), not CR+LF.
			Case ERROR_TRUSTED_DOMAIN_FAILURE : G_strLastErrMsg = "信頼されていないドメインがアカウントのログオン要求を処理できない原因は、" + ControlChars.Lf + "信頼関係のドメインでは、信頼されていないドメインへの" + ControlChars.Lf + "信頼関係がないため、信頼されていないユーザーを認可できません。"
			Case ERROR_TRUSTED_RELATIONSHIP_FAILURE : G_strLastErrMsg = "ログオン要求は的部署によって管理されている信頼関係を拒絶しました。システムプロセスのための安全なチャンネルがサーバーに関して破壊されているか存在しません。"
			Case ERROR_UNABLE_TO_LOCK_MEDIA : G_strLastErrMsg = "テープのロック時エラー発生。"
			Case ERROR_UNABLE_TO_UNLOAD_MEDIA : G_strLastErrMsg = "テープのロック解除時エラー発生。"
			Case ERROR_UNEXP_NET_ERR : G_strLastErrMsg = "予期せぬネットワーク エラーが発生しました。"
			Case ERROR_UNKNOWN_PORT : G_strLastErrMsg = ""
			Case ERROR_UNKNOWN_PRINT_MONITOR : G_strLastErrMsg = "プリンタ監視が未知です。"
			Case ERROR_UNKNOWN_PRINTER_DRIVER : G_strLastErrMsg = "インストールファイルの中でプリンタ ドライバの名前が見つかりません。"
			Case ERROR_UNKNOWN_PRINTPROCESSOR : G_strLastErrMsg = "クライアント指定された印刷プロセッサーはサーバーにない。"
			Case ERROR_UNKNOWN_REVISION : G_strLastErrMsg = "データ改訂はシステムが認識している以上である。"
			Case ERROR_UNRECOGNIZED_MEDIA : G_strLastErrMsg = "認識されないメディアです。"
			Case ERROR_UNRECOGNIZED_VOLUME : G_strLastErrMsg = "ボリューム内容をアクセスできるファイルシステムの認識機能がインストールされていないか、触れられていません。"
			Case ERROR_USER_EXISTS : G_strLastErrMsg = "アカウントは創造される名でのユーザーは地上波です。"
			Case ERROR_VC_DISCONNECTED : G_strLastErrMsg = "終点の仮想循環はの途中切られました。"
			Case ERROR_WAIT_NO_CHILDREN : G_strLastErrMsg = "待つ呼び出しを処理する時には、 子工程は未処理のステータス状態ではない。"
			Case ERROR_WINDOW_NOT_COMBOBOX : G_strLastErrMsg = "特定の事が許されるのはコンボボックスだけ。"
			Case ERROR_WINDOW_NOT_DIALOG : G_strLastErrMsg = "窓はダイアログボックスではない。"
			Case ERROR_WINDOW_OF_OTHER_THREAD : G_strLastErrMsg = "スレッドはオーナーが創造する窓である。"
			Case ERROR_WINS_INTERNAL : G_strLastErrMsg = "WINS自己内で操作開始中の手落ちが発生したか、Jet DB関連エラーがあるか、RPCエラーがある、或いはWinsサービスにシステムエラーがある。"
			Case ERROR_WRITE_FAULT : G_strLastErrMsg = "ディスク書込みエラーが発生しました。"
			Case ERROR_WRITE_PROTECT : G_strLastErrMsg = "ディスクは書き込み保護されています。"
			Case ERROR_WRONG_DISK : G_strLastErrMsg = "ドライブに挿入されているディスクが誤っています。"
			Case ERROR_WRONG_PASSWORD : G_strLastErrMsg = "ユーザから入力されたパスワードが間違っています。"
			' These eight cases match negative values from -1 to -8. A 32-bit result of &HFFFFFFFF
			' through &HFFFFFFF8 reaches them because of the signed Integer declaration. For
			' example, &HFFFFFFFD arrives as -3 and matches LZERROR_READ.
			Case LZERROR_BADINHANDLE : G_strLastErrMsg = "無効な入力</p>"
			Case LZERROR_BADOUTHANDLE : G_strLastErrMsg = "無効な出力</p>"
			Case LZERROR_BADVALUE : G_strLastErrMsg = "圧縮または解凍関数の無効な引数を含む</p>"
			Case LZERROR_GLOBLOCK : G_strLastErrMsg = "バッファ・メモリを割り当てられない</p>"
			Case LZERROR_PUBLICLOC : G_strLastErrMsg = "利用可能なワークスペースを得られる</p>"
			Case LZERROR_READ : G_strLastErrMsg = "読み込みエラー</p>"
			' -8 is the lowest value with a Case. A 32-bit result of &HFFFFFFF7 arrives as -9,
			' matches none of the eight LZ labels, and reaches Case Else with an empty message,
			' while G_lngLastErr still holds -9.
			Case LZERROR_UNKNOWNALG : G_strLastErrMsg = "LZW識別子を発見できない</p>"
			Case LZERROR_WRITE : G_strLastErrMsg = "書き込みエラー</p>"
			' This Case stores the same success text as the ERROR_SEVERITY_SUCCESS Case, so
			' swapping just those two would not change the result for 0. What makes their order
			' matter is the ERROR_SUCCESS Case between them, which stores an empty string.
			Case NO_ERROR : G_strLastErrMsg = "操作は成功した。"
			' Every RPC_S_ and RPC_X_ case from here to the end of the list stores an empty
			' string. Any RPC code gives the same result as an unlisted code, apart from
			' G_lngLastErr.
			Case RPC_S_ADDRESS_ERROR : G_strLastErrMsg = ""
			Case RPC_S_ALREADY_LISTENING : G_strLastErrMsg = ""
			Case RPC_S_ALREADY_REGISTERED : G_strLastErrMsg = ""
			Case RPC_S_BINDING_HAS_NO_AUTH : G_strLastErrMsg = ""
			Case RPC_S_CALL_FAILED : G_strLastErrMsg = ""
			Case RPC_S_CALL_FAILED_DNE : G_strLastErrMsg = ""
			Case RPC_S_CALL_IN_PROGRESS : G_strLastErrMsg = ""
			Case RPC_S_CANNOT_SUPPORT : G_strLastErrMsg = ""
			Case RPC_S_CANT_CREATE_ENDPOINT : G_strLastErrMsg = ""
			Case RPC_S_ENTRY_ALREADY_EXISTS : G_strLastErrMsg = ""
			Case RPC_S_ENTRY_NOT_FOUND : G_strLastErrMsg = ""
			Case RPC_S_FP_DIV_ZERO : G_strLastErrMsg = ""
			Case RPC_S_FP_OVERFLOW : G_strLastErrMsg = ""
			Case RPC_S_FP_UNDERFLOW : G_strLastErrMsg = ""
			Case RPC_S_GROUP_MEMBER_NOT_FOUND : G_strLastErrMsg = ""
			Case RPC_S_INCOMPLETE_NAME : G_strLastErrMsg = ""
			Case RPC_S_INTERFACE_NOT_FOUND : G_strLastErrMsg = ""
			Case RPC_S_INTERNAL_ERROR : G_strLastErrMsg = ""
			Case RPC_S_INVALID_AUTH_IDENTITY : G_strLastErrMsg = ""
			Case RPC_S_INVALID_BINDING : G_strLastErrMsg = ""
			Case RPC_S_INVALID_BOUND : G_strLastErrMsg = ""
			Case RPC_S_INVALID_ENDPOINT_FORMAT : G_strLastErrMsg = ""
			Case RPC_S_INVALID_NAF_ID : G_strLastErrMsg = ""
			Case RPC_S_INVALID_NAME_SYNTAX : G_strLastErrMsg = ""
			Case RPC_S_INVALID_NET_ADDR : G_strLastErrMsg = ""
			Case RPC_S_INVALID_NETWORK_OPTIONS : G_strLastErrMsg = ""
			' 1900 is matched near the end of the list, so a last error of 1900 is compared
			' against almost every earlier label before it is found. The neighbouring value 1899
			' matches at the very first test.
			Case RPC_S_INVALID_OBJECT : G_strLastErrMsg = ""
			Case RPC_S_INVALID_RPC_PROTSEQ : G_strLastErrMsg = ""
			Case RPC_S_INVALID_STRING_BINDING : G_strLastErrMsg = ""
			Case RPC_S_INVALID_TAG : G_strLastErrMsg = ""
			Case RPC_S_INVALID_TIMEOUT : G_strLastErrMsg = ""
			Case RPC_S_INVALID_VERS_OPTION : G_strLastErrMsg = ""
			Case RPC_S_MAX_CALLS_TOO_SMALL : G_strLastErrMsg = ""
			Case RPC_S_NAME_SERVICE_UNAVAILABLE : G_strLastErrMsg = ""
			Case RPC_S_NO_BINDINGS : G_strLastErrMsg = ""
			Case RPC_S_NO_CALL_ACTIVE : G_strLastErrMsg = ""
			Case RPC_S_NO_CONTEXT_AVAILABLE : G_strLastErrMsg = ""
			Case RPC_S_NO_ENDPOINT_FOUND : G_strLastErrMsg = ""
			Case RPC_S_NO_ENTRY_NAME : G_strLastErrMsg = ""
			Case RPC_S_NO_MORE_BINDINGS : G_strLastErrMsg = ""
			Case RPC_S_NO_MORE_MEMBERS : G_strLastErrMsg = ""
			Case RPC_S_NO_PROTSEQS : G_strLastErrMsg = ""
			Case RPC_S_NO_PROTSEQS_REGISTERED : G_strLastErrMsg = ""
			Case RPC_S_NOT_ALL_OBJS_UNEXPORTED : G_strLastErrMsg = ""
			Case RPC_S_NOT_LISTENING : G_strLastErrMsg = ""
			Case RPC_S_NOTHING_TO_EXPORT : G_strLastErrMsg = ""
			Case RPC_S_OBJECT_NOT_FOUND : G_strLastErrMsg = ""
			Case RPC_S_OUT_OF_RESOURCES : G_strLastErrMsg = ""
			Case RPC_S_PROCNUM_OUT_OF_RANGE : G_strLastErrMsg = ""
			Case RPC_S_PROTOCOL_ERROR : G_strLastErrMsg = ""
			Case RPC_S_PROTSEQ_NOT_FOUND : G_strLastErrMsg = ""
			Case RPC_S_PROTSEQ_NOT_SUPPORTED : G_strLastErrMsg = ""
			Case RPC_S_SERVER_TOO_BUSY : G_strLastErrMsg = ""
			Case RPC_S_SERVER_UNAVAILABLE : G_strLastErrMsg = ""
			Case RPC_S_STRING_TOO_LONG : G_strLastErrMsg = ""
			Case RPC_S_TYPE_ALREADY_REGISTERED : G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHN_LEVEL : G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHN_SERVICE : G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHN_TYPE : G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHZ_SERVICE : G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_IF : G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_MGR_TYPE : G_strLastErrMsg = ""
			Case RPC_S_UNSUPPORTED_NAME_SYNTAX : G_strLastErrMsg = ""
			Case RPC_S_UNSUPPORTED_TRANS_SYN : G_strLastErrMsg = ""
			Case RPC_S_UNSUPPORTED_TYPE : G_strLastErrMsg = ""
			Case RPC_S_UUID_NO_ADDRESS : G_strLastErrMsg = ""
			Case RPC_S_WRONG_KIND_OF_BINDING : G_strLastErrMsg = ""
			Case RPC_S_ZERO_DIVIDE : G_strLastErrMsg = ""
			Case RPC_X_BAD_STUB_DATA : G_strLastErrMsg = ""
			Case RPC_X_BYTE_COUNT_TOO_SMALL : G_strLastErrMsg = ""
			Case RPC_X_ENUM_VALUE_OUT_OF_RANGE : G_strLastErrMsg = ""
			' 1772, the lowest RPC_X value, is matched here. Like RPC_S_FP_OVERFLOW at 1771, it
			' leaves an empty string.
			Case RPC_X_NO_MORE_ENTRIES : G_strLastErrMsg = ""
			Case RPC_X_NULL_REF_POINTER : G_strLastErrMsg = ""
			Case RPC_X_SS_CANNOT_GET_CALL_HANDLE : G_strLastErrMsg = ""
			Case RPC_X_SS_CHAR_TRANS_OPEN_FAIL : G_strLastErrMsg = ""
			Case RPC_X_SS_CHAR_TRANS_SHORT_FILE : G_strLastErrMsg = ""
			Case RPC_X_SS_CONTEXT_DAMAGED : G_strLastErrMsg = ""
			Case RPC_X_SS_HANDLES_MISMATCH : G_strLastErrMsg = ""
			' This is the last labelled Case. Any value that passes it, such as 1776, 35 or -9,
			' goes on to Case Else.
			Case RPC_X_SS_IN_NULL_CONTEXT : G_strLastErrMsg = ""
			' This catches every value not listed above, including positive codes missing from the
			' table, codes above 6118, and negative values outside -8 to -1. It assigns an empty
			' string, which makes sure G_strLastErrMsg is set on every call. A message from an
			' earlier call therefore never carries over to a new code.
			Case Else
				' Only the message is reset here; G_lngLastErr keeps the unlisted code. After a
				' last error of 1776, for example, the fields read 1776 and an empty string, so a
				' caller can still show or log the number.
				G_strLastErrMsg = ""
		End Select


	End Sub

End Module
