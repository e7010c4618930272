/*
 * Puts an AxfpDoubleSingle control on a real form and types into it, checking the displayed text,
 * the parsed value and the key events. It also checks that every event provider type in the
 * EditLib assembly accepts the removal of handlers it never received.
 */
using System;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxEditLib;
using Xunit;

public class AxfpDoubleSingleTests
{
    // With no window manager on Xvfb, the form gets the keyboard only when given the X input focus.
    [DllImport("libX11")] static extern IntPtr XOpenDisplay(IntPtr name);
    [DllImport("libX11")] static extern int XSetInputFocus(IntPtr display, IntPtr window, int revertTo, IntPtr time);
    [DllImport("libX11")] static extern int XCloseDisplay(IntPtr display);

    [Fact]
    public void ShowsValueTakesTypedDigitsAndRaisesKeyPress()
    {
        using (var form = new Form())
        {
            var amount = new AxfpDoubleSingle();
            ((ISupportInitialize)amount).BeginInit();
            amount.OcxState = null;
            form.Controls.Add(amount);
            ((ISupportInitialize)amount).EndInit();
            short keyAscii = 0;
            amount.KeyPressEvent += (s, e) => keyAscii = e.keyAscii;
            form.Show();
            amount.Value = "1234.5";
            Assert.Equal("1234.5", amount.Text);

            IntPtr display = XOpenDisplay(IntPtr.Zero);
            // A revertTo of 2 is X11's RevertToParent, and a zero time means CurrentTime; the
            // display connection is closed straight after.
            XSetInputFocus(display, form.Handle, 2, IntPtr.Zero);
            XCloseDisplay(display);
            amount.Text = "";
            amount.Focus();
            // Typed in one go, "1,234.50" keeps its comma and trailing zero in Text, while Value
            // reads "1234.5". keyAscii holds only the last key sent, '0'.
            SendKeys.SendWait("1,234.50");
            Application.DoEvents();
            Assert.Equal("1,234.50", amount.Text);
            Assert.Equal("1234.5", amount.Value);
            Assert.Equal('0', (char)keyAscii);
        }
    }

    // Every control's event provider: removing a handler with none added (before the first add, or
    // after the last remove) leaves things as they are.
    [Fact]
    public void RemovingAHandlerThatWasNeverAddedDoesNothing()
    {
        var providers = typeof(EditLib._DfpDoubleSingle_Event).Assembly.GetTypes()
            .Where(t => t.Name.EndsWith("_EventProvider")).ToList();
        Assert.Equal(6, providers.Count);
        foreach (var type in providers)
        {
            // Each provider is built through a constructor that takes one argument, public or not,
            // and receives null.
            object provider = Activator.CreateInstance(type, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { null }, null);
            foreach (var e in type.GetEvents())
            {
                // Builds an empty-bodied delegate of the exact handler type, so that
                // RemoveEventHandler accepts it; the test passes if no removal throws.
                var parameters = e.EventHandlerType.GetMethod("Invoke").GetParameters().Select(p => Expression.Parameter(p.ParameterType));
                e.RemoveEventHandler(provider, Expression.Lambda(e.EventHandlerType, Expression.Empty(), parameters).Compile());
            }
        }
    }
}
