using System;

namespace Nuovo32MTLite
{
    // Usage: Nuovo32MTLite.Example.exe LANGUAGE "event text"
    // Loads the texts of LANGUAGE, prints a few of them and logs the event to 32MTLite\EventLog.txt.
    static class Program
    {
        static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("usage: Nuovo32MTLite.Example.exe ITA|ENG \"event text\"");
                return 2;
            }
            Globals.Language = args[0];
            Dizionario.CaricaLabel();
            Console.WriteLine("Language: " + Globals.Language);
            foreach (int n in new[] { 13, 118, 152 })
                Console.WriteLine(n + ": " + Globals.StringaTesto[n]);
            Console.Write(Globals.LogEvento(args[1]));
            return 0;
        }
    }
}
