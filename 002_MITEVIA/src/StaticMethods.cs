/*
 * Helpers for size formatting and key parsing. FormatBytes and FormatBits divide a count by 1024
 * or 1000 until it drops below that base and attach the matching suffix. FormatBytesSuffix forces
 * a chosen byte suffix, and ConvertToBytes scales back up from one. ParseKey maps digit and
 * decimal-point keys to characters, and GetCharacter builds on it to accept letters, space and
 * dash as well.
 */
using System;
using System.Linq;
using System.Windows.Forms;

namespace MITEVIA
{
    public static class StaticMethods
    {
        /// <summary>
        /// Integer division shrinks bytes, while dblSByte keeps the fraction of the last step. For
        /// example, 1536 gives i=1 and 1.5, printed "1.50 KB"; 1023 skips the loop and prints
        /// "1023.00 B".
        /// </summary>
        public static string FormatBytes(ulong bytes,string format = "{0:0.00} {1}")
        {
            string[] suffix = { "B", "KB", "MB", "GB", "TB" };
            int i;
            double dblSByte = bytes;
            for (i = 0; i < suffix.Length && bytes >= 1024; i++,bytes /= 1024)
            {
                dblSByte = bytes / 1024.0;
            }
            return String.Format(format, dblSByte, suffix[i]);
        }

        /// <summary>
        /// Same scheme in powers of 1000, with "0.##" dropping trailing zeros: 1500 gives "1.5 Kb"
        /// and 3000000000 gives "3 Gb".
        /// </summary>
        public static string FormatBits(ulong bits, string format = "{0:0.##} {1}")
        {
            string[] suffix = { "b", "Kb", "Mb", "Gb", "Tb" };
            int i;
            double dblBits = bits;
            for (i = 0; i < suffix.Length && bits >= 1000; i++, bits /= 1000)
            {
                dblBits = bits / 1000.0;
            }
            return String.Format(format, dblBits, suffix[i]);
        }

        /// <summary>
        /// Divides by 1024 once for each suffix before suffixSpecific, so "GB" divides three times
        /// and 1073741824 gives "1.000", with no unit in the output. A suffix not in the list
        /// divides five times. A null suffix falls back to FormatBytes, which does print the unit.
        /// </summary>
        public static string FormatBytesSuffix(ulong bytes,string suffixSpecific = "GB",string format = "{0:0.000}")
        {
            if(suffixSpecific == null)
            {
                return StaticMethods.FormatBytes(bytes, "{0:0.00} {1}");
            }
            string[] suffix = { "B", "KB", "MB", "GB", "TB" };
            double digit = bytes;
            foreach (string suff in suffix)
            {
                if (suff == suffixSpecific) { break; }
                digit /= 1024;
            }
            return String.Format(format, digit);
        }

        /// <summary>
        /// Multiplies by 1024 once for each position past "B", so 1.5 with "KB" gives 1536. An
        /// unknown suffix gets index -1 and is treated like "B". The cast truncates, so 0.5 "B"
        /// gives 0.
        /// </summary>
        public static UInt64 ConvertToBytes(double bytesDecimal, string suffixSource)
        {
            string[] suffix = { "B", "KB", "MB", "GB", "TB" };
            int index = suffix.ToList().IndexOf(suffixSource);
            while (index > 0)
            {
                bytesDecimal *= 1024;
                index--;
            }
            return (UInt64)bytesDecimal;
        }

        /// <summary>
        /// Top-row and numpad digits map to the same character, as do Decimal and OemPeriod. Any
        /// other key gives '\b' and false.
        /// </summary>
        public static bool ParseKey(Keys key, out char keyValue)
        {
            switch (key)
            {
                case Keys.D0:
                case Keys.NumPad0:
                    keyValue = '0';
                    return true;
                case Keys.D1:
                case Keys.NumPad1:
                    keyValue = '1';
                    return true;
                case Keys.D2:
                case Keys.NumPad2:
                    keyValue = '2';
                    return true;
                case Keys.D3:
                case Keys.NumPad3:
                    keyValue = '3';
                    return true;
                case Keys.D4:
                case Keys.NumPad4:
                    keyValue = '4';
                    return true;
                case Keys.D5:
                case Keys.NumPad5:
                    keyValue = '5';
                    return true;
                case Keys.D6:
                case Keys.NumPad6:
                    keyValue = '6';
                    return true;
                case Keys.D7:
                case Keys.NumPad7:
                    keyValue = '7';
                    return true;
                case Keys.D8:
                case Keys.NumPad8:
                    keyValue = '8';
                    return true;
                case Keys.D9:
                case Keys.NumPad9:
                    keyValue = '9';
                    return true;
                case Keys.Decimal:
                case Keys.OemPeriod:
                    keyValue = '.';
                    return true;
                default:
                    keyValue = '\b';
                    return false;
            }
        }

        /// <summary>
        /// Letters, digits, space, dash and the numpad Decimal key succeed. On failure keyValue
        /// stays '\b', because ParseKey also sets '\b' when it rejects a key.
        /// </summary>
        public static bool GetCharacter(Keys key, out char keyValue)
        {
            keyValue = '\b';

            // Alphabetical keys
            if(key >= Keys.A && key <= Keys.Z)
            {
                // Keys.A through Keys.Z share the codes of 'A' through 'Z', so the cast yields an
                // uppercase letter.
                keyValue = (char)key;
                return true;
            }
            // Period key
            if(key == Keys.OemPeriod)
            {
                // Returned early because ParseKey would otherwise map OemPeriod to '.';
                // Keys.Decimal still reaches ParseKey and succeeds.
                return false;
            }
            // Numeric keys
            if(ParseKey(key,out keyValue))
            {
                return true;
            }
            // Spacebar
            if(key == Keys.Space)
            {
                keyValue = ' ';
                return true;
            }
            // Dash key
            if(key == Keys.OemMinus)
            {
                keyValue = '-';
                return true;
            }
            return false;
        }
    }
}
