/*
 * Checks IniHandler's read and write directly on small files written over the per-test setup.ini.
 */
using System.IO;
using Xunit;

namespace Fallen_Evolution_Configuration.Tests
{
    public class IniHandlerTests : SetupIni
    {
        [Fact]
        public void Read_finds_the_key_in_its_own_section_only()
        {
            // Section, key and value are trimmed and names match in any case, so B with KEY gives
            // "b value".
            File.WriteAllText(IniPath, "[A]\nKey=a\n[ b ]\n key = b value \n");
            Assert.Equal("a", IniHandler.ReadIni("A", "Key"));
            Assert.Equal("b value", IniHandler.ReadIni("B", "KEY"));
            Assert.Equal("", IniHandler.ReadIni("A", "Other"));
            Assert.Equal("", IniHandler.ReadIni("C", "Key"));
        }

        [Fact]
        public void Write_changes_or_adds_one_line_and_keeps_the_others()
        {
            // "a"/"key" edits Key=1 in place, New goes after More=2 above the blank line, and C is
            // appended at the end.
            File.WriteAllText(IniPath, "; note\n[A]\nKey=1\nMore=2\n\n[B]\nKey=3\n");
            IniHandler.WriteIni("a", "key", "9");
            IniHandler.WriteIni("A", "New", "4");
            IniHandler.WriteIni("C", "Key", "5");
            Assert.Equal(new[] { "; note", "[A]", "Key=9", "More=2", "New=4", "", "[B]", "Key=3", "[C]", "Key=5" },
                File.ReadAllLines(IniPath));
        }
    }
}
