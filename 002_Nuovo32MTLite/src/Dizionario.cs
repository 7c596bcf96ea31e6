/*
 * Turns the language setting in Globals.Language into one of seven three-letter codes, then fills
 * fixed slots of the shared Globals.StringaTesto array with label and message text for that code.
 * Only the ITA and ENG codes have text, and any other result leaves the array as it was. Both
 * cases write the same slots: 2, 13, 14, 81, 82, and 114 through 184. Code that reads one of those
 * slots therefore gets a string in either language once this has run. Both Globals members are
 * shared state, so this must run before anything reads the labels.
 */
using System;
using System.Collections.Generic;

namespace Nuovo32MTLite
{
    //Stringhe lingua
    class Dizionario
    {
        /// <summary>
        /// Reads and rewrites Globals.Language, then writes into Globals.StringaTesto. A null
        /// language setting makes the first Contains call throw a NullReferenceException. An array
        /// shorter than 185 entries throws IndexOutOfRangeException at the first write past its
        /// end, after the earlier slots are already written. Running the method twice gives the
        /// same result, because each stored code contains only itself among the seven checked.
        /// </summary>
        public static void CaricaLabel()
        {
            //LINGUA
            // Each check reads the setting as given, not the code an earlier check wrote.
            string setting = Globals.Language;

            // Contains is an ordinal, case-sensitive match, so "ita" matches nothing, while
            // "ITA_x" matches and is shortened to "ITA". When several codes appear, the later
            // check wins, so "ITA,ENG" ends as "ENG". If no code appears, Globals.Language keeps
            // the full original text, and the switch below matches no case.
            if (setting.Contains("ITA")) { Globals.Language = "ITA"; }
            
            if (setting.Contains("ENG")) { Globals.Language = "ENG"; }

            if (setting.Contains("TED")) { Globals.Language = "TED"; }

            if (setting.Contains("SPA")) { Globals.Language = "SPA"; }
            
            if (setting.Contains("FRA")) { Globals.Language = "FRA"; }

            if (setting.Contains("POR")) { Globals.Language = "POR"; }

            // This is the last check, so a setting holding "BRA" together with any earlier code,
            // for example "POR/BRA", ends as "BRA".
            if (setting.Contains("BRA")) { Globals.Language = "BRA"; }
            
            // Only two codes have cases and there is no default. For TED, SPA, FRA, POR, BRA or an
            // unmatched setting, no slot is written, and StringaTesto keeps whatever it held
            // before the call.
            switch (Globals.Language)
            {
                // The slot numbers are the contract with the code that reads the array, so a new
                // label needs the same slot number in both cases. Slots 0 to 1, 3 to 12, 15 to 80
                // and 83 to 113 are never touched by this method.
                case "ITA":
                    Globals.StringaTesto[2] = "Non ci sono porte seriali disponibili";                    
                    // Slots 13 and 115 hold the same word, as do 116 and 122. They are still
                    // separate entries, so each can be reworded without changing the other.
                    Globals.StringaTesto[13] = "Connetti";
                    Globals.StringaTesto[14] = "Baudrate:";
                    // Slot 81 holds the port-opened text and slot 134 the port-closed text; slots
                    // 179 and 180 are the matching pair for the FTP connection.
                    Globals.StringaTesto[81] = "Porta COM aperta";
                    Globals.StringaTesto[82] = "Connessione Seriale";
                    Globals.StringaTesto[114] = "Porta:";
                    Globals.StringaTesto[115] = "Connetti";
                    Globals.StringaTesto[116] = "Invia";
                    Globals.StringaTesto[117] = "Disconnetti";
                    Globals.StringaTesto[118] = "Non connesso";
                    Globals.StringaTesto[119] = "Comandi seriali";
                    // Here slot 120 is in Italian, while slot 143 further down is in English. In
                    // the English case both slots carry the same phrase, "Always on top".
                    Globals.StringaTesto[120] = "In primo piano";
                    Globals.StringaTesto[121] = "Aggiungi";
                    Globals.StringaTesto[122] = "Invia";
                    Globals.StringaTesto[123] = "Rimuovi Sel.";
                    Globals.StringaTesto[124] = "Pulisci";
                    Globals.StringaTesto[125] = "Scarica";
                    Globals.StringaTesto[126] = "Mod:";
                    Globals.StringaTesto[127] = "Sn:";
                    Globals.StringaTesto[128] = "Fw:";
                    Globals.StringaTesto[129] = "Programma:";
                    Globals.StringaTesto[130] = "T. Zone:";
                    Globals.StringaTesto[131] = "Impostazioni seriali";
                    Globals.StringaTesto[132] = "Info strumento";
                    Globals.StringaTesto[133] = "Lista tabelle";
                    Globals.StringaTesto[134] = "porta COM chiusa";
                    Globals.StringaTesto[135] = "Avvio Programma";
                    Globals.StringaTesto[136] = "Fine Programma";
                    // From here to slot 182 the Italian case uses English text, so the two cases
                    // match in these slots, except slots 152, 158 and 159.
                    Globals.StringaTesto[137] = "Client Lock";
                    Globals.StringaTesto[138] = "Options";
                    Globals.StringaTesto[139] = "Minimize to system tray";
                    Globals.StringaTesto[140] = "Start minimized";
                    Globals.StringaTesto[141] = "Start with Windows";
                    Globals.StringaTesto[142] = "Autoconnect on startup";
                    Globals.StringaTesto[143] = "Always on top";
                    Globals.StringaTesto[144] = "Output \".dat\" file";
                    Globals.StringaTesto[145] = "General";
                    Globals.StringaTesto[146] = "Serial setup";
                    Globals.StringaTesto[147] = "ftp Server";
                    Globals.StringaTesto[148] = "ftp User";
                    Globals.StringaTesto[149] = "ftp Password";
                    Globals.StringaTesto[150] = "ftp Folder Path";
                    Globals.StringaTesto[151] = "ftp Port";
                    Globals.StringaTesto[152] = "Esci";
                    Globals.StringaTesto[153] = "FTP setup";
                    Globals.StringaTesto[154] = "Directories";
                    Globals.StringaTesto[155] = "Scheduler";
                    Globals.StringaTesto[156] = "Send files to FTP";
                    Globals.StringaTesto[157] = "OK";
                    Globals.StringaTesto[158] = "Annulla";
                    Globals.StringaTesto[159] = "Applica";
                    Globals.StringaTesto[160] = "Incoming files";
                    Globals.StringaTesto[161] = "Save modify?";
                    Globals.StringaTesto[162] = "Enabled";
                    Globals.StringaTesto[163] = "Time to run";
                    Globals.StringaTesto[164] = "Repeat every...";
                    Globals.StringaTesto[165] = "Active at startup";
                    Globals.StringaTesto[166] = "Resize";
                    Globals.StringaTesto[167] = "Close application";
                    Globals.StringaTesto[168] = "Clear Log";
                    Globals.StringaTesto[169] = "Clear file \"EventLog.txt\"?";
                    Globals.StringaTesto[170] = "Abort";
                    Globals.StringaTesto[171] = "Next download";
                    Globals.StringaTesto[172] = "Scheduler disabled";
                    Globals.StringaTesto[173] = "Help";
                    Globals.StringaTesto[174] = "Do you really want to exit HD32MTLite?";
                    Globals.StringaTesto[175] = "Serial timeout";
                    Globals.StringaTesto[176] = "Serial connection";
                    Globals.StringaTesto[177] = "FTP connection";
                    Globals.StringaTesto[178] = "Connection type";
                    Globals.StringaTesto[179] = "FTP Connection open";
                    Globals.StringaTesto[180] = "FTP Connection closed";
                    Globals.StringaTesto[181] = "HW Reset";
                    Globals.StringaTesto[182] = "Unhook";
                    // The two confirmation prompts, slots 183 and 184, are the last slots written.
                    // They are in Italian again, unlike the English run just before them.
                    Globals.StringaTesto[183] = "Questo comando riavvia l'hardware. Continuare?";
                    Globals.StringaTesto[184] = "Questo comando arresta l'esecuzione del programma. Continuare?";
                    // C# forbids a non-empty case section from falling through, so this break is
                    // required to keep the Italian section from running into the English one.
                    break;
                // Writes English text into exactly the same slots as the Italian case. Switching
                // the code between ITA and ENG and calling again therefore replaces every slot
                // this method manages, with no text from the other language left behind.
                case "ENG":
                    Globals.StringaTesto[2] = "Serial port not available";                    
                    Globals.StringaTesto[13] = "Connect";
                    Globals.StringaTesto[14] = "Baudrate:";
                    Globals.StringaTesto[81] = "COM port opened";
                    Globals.StringaTesto[82] = "Serial Connection";
                    Globals.StringaTesto[114] = "Port:";
                    Globals.StringaTesto[115] = "Connect";
                    Globals.StringaTesto[116] = "Send";
                    Globals.StringaTesto[117] = "Disconnect";
                    Globals.StringaTesto[118] = "Not connected";
                    Globals.StringaTesto[119] = "Serial Command";
                    // In this case slot 120 and slot 143 hold the same phrase, so the two read
                    // alike in English.
                    Globals.StringaTesto[120] = "Always on top";
                    Globals.StringaTesto[121] = "Add";
                    Globals.StringaTesto[122] = "Send";
                    Globals.StringaTesto[123] = "Remove selected";
                    Globals.StringaTesto[124] = "Clean";
                    Globals.StringaTesto[125] = "Dump";
                    Globals.StringaTesto[126] = "Mod:";
                    Globals.StringaTesto[127] = "Sn:";
                    Globals.StringaTesto[128] = "Fw:";
                    Globals.StringaTesto[129] = "Program:";
                    Globals.StringaTesto[130] = "T. Zone:";
                    Globals.StringaTesto[131] = "Serial settings";
                    Globals.StringaTesto[132] = "Info instrument";
                    Globals.StringaTesto[133] = "List tables";
                    Globals.StringaTesto[134] = "COM port closed";
                    Globals.StringaTesto[135] = "Start Program";
                    Globals.StringaTesto[136] = "End Program";
                    Globals.StringaTesto[137] = "Client Lock";
                    Globals.StringaTesto[138] = "Options";
                    Globals.StringaTesto[139] = "Minimize to system tray";
                    Globals.StringaTesto[140] = "Start minimized";
                    Globals.StringaTesto[141] = "Start with Windows";
                    Globals.StringaTesto[142] = "Autoconnect on startup";
                    Globals.StringaTesto[143] = "Always on top";
                    Globals.StringaTesto[144] = "Output \".dat\" file";
                    Globals.StringaTesto[145] = "General";
                    Globals.StringaTesto[146] = "Serial setup";
                    Globals.StringaTesto[147] = "ftp Server";
                    Globals.StringaTesto[148] = "ftp User";
                    Globals.StringaTesto[149] = "ftp Password";
                    Globals.StringaTesto[150] = "ftp Folder Path";
                    Globals.StringaTesto[151] = "ftp Port";
                    Globals.StringaTesto[152] = "Exit";
                    Globals.StringaTesto[153] = "FTP setup";
                    Globals.StringaTesto[154] = "Directories";
                    Globals.StringaTesto[155] = "Scheduler";
                    Globals.StringaTesto[156] = "Send files to FTP";
                    Globals.StringaTesto[157] = "OK";
                    Globals.StringaTesto[158] = "Cancel";
                    Globals.StringaTesto[159] = "Apply";
                    Globals.StringaTesto[160] = "Incoming files";
                    Globals.StringaTesto[161] = "Save modify?";
                    Globals.StringaTesto[162] = "Enabled";
                    Globals.StringaTesto[163] = "Time to run";
                    Globals.StringaTesto[164] = "Repeat every...";
                    Globals.StringaTesto[165] = "Active at startup";
                    Globals.StringaTesto[166] = "Resize";
                    Globals.StringaTesto[167] = "Close application";
                    Globals.StringaTesto[168] = "Clear Log";
                    Globals.StringaTesto[169] = "Clear file \"EventLog.txt\"?";
                    Globals.StringaTesto[170] = "Abort";
                    Globals.StringaTesto[171] = "Next download";
                    Globals.StringaTesto[172] = "Scheduler disabled";
                    Globals.StringaTesto[173] = "Help";
                    // Keep this equal to slot 174 of the Italian case.
                    Globals.StringaTesto[174] = "Do you really want to exit HD32MTLite?";
                    Globals.StringaTesto[175] = "Serial timeout";
                    Globals.StringaTesto[176] = "Serial connection";
                    Globals.StringaTesto[177] = "FTP connection";
                    Globals.StringaTesto[178] = "Connection type";
                    Globals.StringaTesto[179] = "FTP Connection open";
                    Globals.StringaTesto[180] = "FTP Connection closed";
                    Globals.StringaTesto[181] = "HW Reset";
                    Globals.StringaTesto[182] = "Unhook";
                    // Slots 183 and 184 are the confirmation prompts for a hardware restart and
                    // for stopping the program. Each ends in a question, as the Italian pair does.
                    Globals.StringaTesto[183] = "Restarts hardware. Continue?";
                    Globals.StringaTesto[184] = "Stops the execution of the program. Continue?";
                    // Nothing runs after this point. A caller that later changes Globals.Language
                    // must call this method again for the slots to follow the new code.
                    break;

            }
        
        }
    }
}
