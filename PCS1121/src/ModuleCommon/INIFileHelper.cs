using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Text;

namespace PCS1121.ModuleCommon
{
    /// <summary>
    /// Reads and writes the application file (.pcs, INI format) as the Win32 profile functions do,
    /// and turns values into HTML character references for the Word templates.
    /// </summary>
    public static class INIFileHelper
    {
        /// <summary>
        /// Copies the value of key in section into retVal (at most size - 1 characters), or def when
        /// the file, the section or the key is missing; returns the number of characters copied.
        /// Sections and keys match without regard to case.
        /// </summary>
        public static int GetPrivateProfileString(string section, string key, string def, StringBuilder retVal, int size, string filePath)
        {
            string value = def ?? "";
            if (File.Exists(filePath))
            {
                string current = null;
                foreach (string line in File.ReadAllLines(filePath, Encoding.Default))
                {
                    string text = line.Trim();
                    if (text.StartsWith("[") && text.EndsWith("]"))
                        current = text.Substring(1, text.Length - 2).Trim();
                    else if (string.Equals(current, section, StringComparison.OrdinalIgnoreCase) && text.IndexOf('=') > 0
                        && string.Equals(text.Substring(0, text.IndexOf('=')).Trim(), key, StringComparison.OrdinalIgnoreCase))
                    {
                        value = text.Substring(text.IndexOf('=') + 1).Trim();
                        break;
                    }
                }
            }
            if (value.Length > size - 1)
                value = value.Substring(0, Math.Max(size - 1, 0));
            retVal.Clear().Append(value);
            return value.Length;
        }

        /// <summary>
        /// Writes key=value in section: creates the file and the section when they are missing and
        /// replaces an existing key in place. Returns 1 on success, 0 when the file cannot be written.
        /// </summary>
        public static int WritePrivateProfileString(string section, string key, string value, string filePath)
        {
            try
            {
                var lines = new List<string>(File.Exists(filePath) ? File.ReadAllLines(filePath, Encoding.Default) : new string[0]);
                string entry = key + "=" + value;
                int sectionLine = -1, insertAt = -1;
                for (int i = 0; i < lines.Count; i++)
                {
                    string text = lines[i].Trim();
                    if (text.StartsWith("[") && text.EndsWith("]"))
                    {
                        if (sectionLine >= 0)
                            break;
                        if (string.Equals(text.Substring(1, text.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase))
                            sectionLine = insertAt = i;
                    }
                    else if (sectionLine >= 0 && text.Length > 0)
                    {
                        insertAt = i;
                        if (text.IndexOf('=') > 0 && string.Equals(text.Substring(0, text.IndexOf('=')).Trim(), key, StringComparison.OrdinalIgnoreCase))
                        {
                            lines[i] = entry;
                            File.WriteAllLines(filePath, lines, Encoding.Default);
                            return 1;
                        }
                    }
                }
                if (sectionLine < 0)
                {
                    lines.Add("[" + section + "]");
                    insertAt = lines.Count - 1;
                }
                lines.Insert(insertAt + 1, entry);
                File.WriteAllLines(filePath, lines, Encoding.Default);
                return 1;
            }
            catch (IOException)
            {
                return 0;
            }
            catch (UnauthorizedAccessException)
            {
                return 0;
            }
        }

        /// <summary>The value as text; DBNull and null give "".</summary>
        public static string GetString(object value)
        {
            return value == null || Convert.IsDBNull(value) ? "" : value.ToString();
        }

        /// <summary>
        /// The value for a Word template: ASCII characters stay as they are, every other character
        /// becomes an HTML numeric character reference (so the result is ASCII, and a second call
        /// leaves it unchanged); null and DBNull give "".
        /// </summary>
        public static string GetCharCodes(this object value)
        {
            var result = new StringBuilder();
            foreach (char c in GetString(value))
            {
                if (c < 128)
                    result.Append(c);
                else
                    result.Append("&#").Append((int)c).Append(';');
            }
            return result.ToString();
        }

        /// <summary>GetCharCodes of a column of a data row.</summary>
        public static string GetCharByDataRowCodes(this DataRow row, string columnName)
        {
            return row[columnName].GetCharCodes();
        }
    }
}
