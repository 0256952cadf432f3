using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using FilterTextBox;
using Xunit;

public class FilterTextBoxTests
{
    static readonly MethodInfo WndProc = typeof(TextBox).GetMethod("WndProc", BindingFlags.NonPublic | BindingFlags.Instance);

    [DllImport("libX11")]
    static extern IntPtr XOpenDisplay(IntPtr name);

    /// <summary>
    /// Xvfb resets when its last client leaves, as the other test project's host does, and a display opened
    /// meanwhile fails: wait for a connection of this host's own, kept to its end, before the controls open theirs.
    /// </summary>
    static FilterTextBoxTests()
    {
        for (int i = 0; i < 50 && XOpenDisplay(IntPtr.Zero) == IntPtr.Zero; i++) Thread.Sleep(100);
    }

    /// <summary>Types each character as a WM_CHAR message through the control's own key handling.</summary>
    public static string Type(TextBox box, string keys)
    {
        foreach (char c in keys)
            WndProc.Invoke(box, new object[] { Message.Create(box.Handle, 0x0102, (IntPtr)c, IntPtr.Zero) });
        return box.Text;
    }

    [Theory]
    [InlineData(FilterMode.None, false, null, "01 9aFzö)")]
    [InlineData(FilterMode.NumericBinary, false, null, "01")]
    [InlineData(FilterMode.NumericDecimal, false, null, "019")]
    [InlineData(FilterMode.NumericHexadecimal, false, null, "019aF")]
    [InlineData(FilterMode.LettersOnly, true, null, " aFzö")]
    [InlineData(FilterMode.CustomFilter, false, "as4)qlöQC", "aö)")]
    [InlineData(FilterMode.CustomFilter, false, null, "")]
    public void Modes_LetThroughOnlyTheirCharacters(FilterMode mode, bool spaceAllowed, string custom, string expected)
    {
        using (var box = new FilterTextBox.FilterTextBox { FilterMode = mode, SpaceAllowed = spaceAllowed, CustomFilter = custom })
        {
            Assert.Equal(expected, Type(box, "01 9aFzö)"));
            Assert.Equal(expected.Substring(0, Math.Max(0, expected.Length - 1)), Type(box, "\b"));
        }
    }
}
