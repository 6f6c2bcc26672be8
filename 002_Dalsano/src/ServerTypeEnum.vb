''' <summary>
''' Lists the database server kinds, each pinned to a fixed integer value.
''' </summary>
Public Enum ServerTypeEnum
    PostgreSQL_8 = 0
    PostgreSQL_9 = 1
    SQLite = 2
    MS_SQL = 3
End Enum
