using System;

namespace App.Settings
{
    // The connection strings under the names the screens read them by: the clinic database (ConnectionString, Q)
    // and the master database (MasterConnectionString).
    internal partial class AppConfig
    {
        // The main window's database upgrade steps (ModUtility).
        internal static string M_DBConnect
        {
            get
            {
                return ConnectionString1;
            }
        }

        // The master database (postal codes and the registered addresses).
        internal static string W
        {
            get
            {
                return MasterConnectionString;
            }
        }

        // The search screen's connection: the clinic database.
        internal static string sqlConnection
        {
            get
            {
                return ConnectionString1;
            }
        }

        // The connection as DialogVisitorAdd names it.
        internal static string ConnString
        {
            get
            {
                return ConnectionString1;
            }
        }

        // The connection as DialogEparkPetAdd names it.
        internal static string conn_string
        {
            get
            {
                return ConnectionString1;
            }
        }

        // The e-karte's dialogs: the clinic database, and the master database under MasterDBConnectionStr.
        internal static string CONNECTION_STRING
        {
            get
            {
                return ConnectionString;
            }
        }

        internal static string SqlConn
        {
            get
            {
                return ConnectionString;
            }
        }

        internal static string DBConnectionStr
        {
            get
            {
                return ConnectionString;
            }
        }

        internal static string MasterDBConnectionStr
        {
            get
            {
                return MasterConnectionString;
            }
        }

        internal static string gCON_DB_MAIN
        {
            get
            {
                return ConnectionString;
            }
        }

        // The medicine/treatment masters (TBL_RPRE ...) of the item list.
        internal static string gCON_DB_KCROUNDED
        {
            get
            {
                return MasterConnectionString;
            }
        }

        // The data database (FormBizVisitCount reads it as TSD_DB.conn_str).
        internal static string conn_str
        {
            get
            {
                return ConnectionString;
            }
        }

        // DialogEstimate (which names AppConfig AppSettingInfo): the fee masters are read on the master
        // connection, the estimates and their settings on the main connection.
        internal static string MstSQLConnector
        {
            get
            {
                return MasterConnectionString;
            }
        }

        internal static string HnkSQLConnector
        {
            get
            {
                return ConnectionString1;
            }
        }

        // FormSpreadsheet.ossinsyuka (which names AppConfig Tables): the connection of the accounting-software
        // export. The program holds none: reading it throws NotSupportedException.
        internal static string PCA
        {
            get { throw new NotSupportedException("AppConfig.PCA"); }
        }
    }
}
