/*
 * Checks the profile-file helper against Win32 profile-file behaviour, and checks the converter
 * that keeps ASCII characters and turns every other character into a numeric character reference.
 */
using System;
using System.IO;
using System.Text;
using PCS1121.ModuleCommon;
using Xunit;

namespace PCS1121.Tests
{
    public class ModuleCommonTests
    {
        [Fact]
        public void ProfileFilesFollowTheWin32Rules()
        {
            string path = Filling.TempFile("profile.pcs");
            var value = new StringBuilder();
            // With no matching section, the default "def" is copied into the buffer and its
            // length, 3, is returned.
            Assert.Equal(3, INIFileHelper.GetPrivateProfileString("A", "K", "def", value, 1024, path));
            Assert.Equal("def", value.ToString());

            INIFileHelper.WritePrivateProfileString("Sec", "Key", "1", path);
            INIFileHelper.WritePrivateProfileString("Other", "Key", "x", path);
            // Section and key names match without regard to case, so this replaces the value under
            // [Sec] in place and stores the key as KEY, while the header keeps its first spelling.
            INIFileHelper.WritePrivateProfileString("sec", "KEY", "中文", path);
            INIFileHelper.WritePrivateProfileString("Sec", "Second", "2", path);
            // The file is read in the system default code page, which is the encoding the helper
            // is expected to write in.
            Assert.Equal(new[] { "[Sec]", "KEY=中文", "Second=2", "[Other]", "Key=x" }, File.ReadAllLines(path, Encoding.Default));
            INIFileHelper.GetPrivateProfileString("SEC", "key", "", value, 1024, path);
            Assert.Equal("中文", value.ToString());
            INIFileHelper.GetPrivateProfileString("Other", "Missing", "none", value, 1024, path);
            Assert.Equal("none", value.ToString());
            // A buffer size of 2 holds one character and the terminator, so only the first
            // character of the value is copied and 1 is returned.
            Assert.Equal(1, INIFileHelper.GetPrivateProfileString("Sec", "Key", "", value, 2, path));
            Assert.Equal("中", value.ToString());
        }

        [Fact]
        public void TemplateValuesKeepAsciiAndReferenceTheRest()
        {
            // Markup and digits stay as they are, while 中 becomes &#20013;, its decimal code.
            Assert.Equal("A1 &#20013;&#25991;<br>", "A1 中文<br>".GetCharCodes());
            Assert.Equal("", DBNull.Value.GetCharCodes());
            Assert.Equal("", ((object)null).GetCharCodes());
            // The output is all ASCII, so converting it a second time leaves it unchanged.
            Assert.Equal("&#20013;", "中".GetCharCodes().GetCharCodes());
        }
    }
}
