/*
 * Holds process-wide static state shared across the program: a 500-slot text table, configuration
 * defaults for the serial link, folders, startup options, scheduler and FTP, plus status flags.
 * LogEvento appends a timestamped line to an event log file and raises fg_LogEvento.
 */
using System;
using System.IO;

namespace Nuovo32MTLite
{
    class Globals
    {
        #region Stringhe di testo gestite a parte

        /// <summary>
        /// Fixed at 500 entries; each slot stays null until assigned, and indexes outside 0–499
        /// throw.
        /// </summary>
        public static string[] StringaTesto = new string[500];

        #endregion

        #region DEFINE VERSIONE

        public const string NOME_DELTALOG = "HD32MTLite";
        public static string Language = "ITA";

        #endregion

        #region DEFINE SERIAL/DELOG

        public static bool fgSerialeOk = false;

        public const int TIMEOUT = 20;
        public const int TIMEOUT10 = 10;
        public const int MAX_SD_BUSY = 59;
        public const int MIN_SD_BUSY = 1;

        public static string Radice = string.Empty;

        public static string DirectoryIni = "32MTLite";

        #endregion

        #region DEFINE TIMERS GENERICI

        //cnt ts
        public static uint cntTimer = 0;

        #endregion

        #region VARIABILI DI LAVORO
        //read write con il reload di iniziale
        public static string portName = "COM1";
        public static string baud = "115200";

        public static string dirUser = "C:\\32MTLite\\Incoming";

        public static bool autoStart = false;
        public static bool minStart = false;
        public static bool winStart = false;
        public static bool alwTop = false;
        public static bool datFile = false;

        public static bool schedulerEnabled = false;
        public static string timetoRun = "0000";
        public static string repeatEvery = "00";

        public static string ftpServer = "ftp.nameftp.com";
        public static string ftpUser = "nameuser";
        public static string ftpPassword = "pswftp";
        public static string ftpFolderPath = "/ftpDIR/";
        public static string ftpPort = "21";

        public static string connType = "serial";

        #endregion

        #region FLAGS 

        public static bool ftpOpen = true;
        public static bool fg_LogEvento = false;

        #endregion

        #region LOG EVENTI

        /// <summary>
        /// Builds the line as the bracketed time in yy/MM/dd HH:mm:ss form, a space, the text and a
        /// newline, then returns that same string.
        /// </summary>
        public static string LogEvento(string tipoEvento)
        {
            string evento = "[" + string.Format("{0:yy/MM/dd HH:mm:ss}", DateTime.Now) + "] " + tipoEvento + Environment.NewLine;

            // The path is relative to the current directory. AppendAllText creates a missing file
            // but throws if the folder is missing.
            File.AppendAllText(Globals.DirectoryIni + "\\EventLog.txt", evento);

            // Reached only after a successful append.
            fg_LogEvento = true;

            return evento;
        }

        #endregion
    }
}
