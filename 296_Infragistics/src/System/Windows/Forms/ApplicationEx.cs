/*
 * Reads the value that follows a command-line switch in an argument list.
 */
using System.Collections.Generic;

namespace System.Windows.Forms
{
    public static class ApplicationEx
    {
        public static string GetCommandArgument(List<string> arguments, string argSwitch)
        {
            string result = string.Empty;
            bool foundCommand = false;


            // The result is the trimmed argument after the last argument containing argSwitch, or
            // empty if none follows. E.g. "-f", "a.txt", "-f", "b.txt" gives "b.txt". The switch
            // test is a substring match, so a value that itself contains argSwitch also counts as
            // a switch.
            foreach (string arg in arguments)
            {

                // we get the next command
                if (foundCommand)
                {
                    foundCommand = false;
                    result = arg.Trim();
                }


                if (arg.Contains(argSwitch))
                {
                    foundCommand = true;
                }
            }

            return result;
        }
    }
}
