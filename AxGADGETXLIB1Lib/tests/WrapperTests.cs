/*
 * Checks the AxHost wrappers end to end. Each test hosts a wrapper on a form, feeds fake input to
 * the inner control at Controls[0] through its protected On methods, and asserts what the
 * wrapper's events and properties pass on. The sender must be the wrapper, not the inner control.
 * Changes that handlers make to event fields must flow back into the WinForms event arguments.
 */
extern alias framework;

namespace AxGADGETXLIB1Lib.Tests
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using GADGETXLIB1Lib;
    using Xunit;
    using WinForms = framework::System.Windows.Forms;

    public class WrapperTests
    {
        /// <summary>
        /// A single left click at point 5,5 with a wheel delta of zero, shared by the mouse tests.
        /// </summary>
        private static readonly WinForms.MouseEventArgs LeftButton = new WinForms.MouseEventArgs(WinForms.MouseButtons.Left, 1, 5, 5, 0);

        /// <summary>
        /// Hosts the wrapper on a shown form, as the designer's code does.
        /// </summary>
        private static T Host<T>(WinForms.Form form) where T : AxHost, new()
        {
            T wrapper = new T();
            ((ISupportInitialize)wrapper).BeginInit();
            form.Controls.Add(wrapper);
            ((ISupportInitialize)wrapper).EndInit();
            form.Show();
            return wrapper;
        }

        /// <summary>
        /// Hands the control what WinForms hands it for real input.
        /// </summary>
        private static void Send(WinForms.Control control, string method, EventArgs e)
        {
            typeof(WinForms.Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { e });
        }

        [Fact]
        public void IllumButtonPressAndReleaseReachOnChange()
        {
            using (WinForms.Form form = new WinForms.Form())
            {
                AxGXIllumButton button = Host<AxGXIllumButton>(form);
                List<object> senders = new List<object>();
                List<_DGXIllumButtonEvents_OnChangeEvent> events = new List<_DGXIllumButtonEvents_OnChangeEvent>();
                button.OnChange += (sender, e) =>
                {
                    senders.Add(sender);
                    events.Add(e);
                };
                // A press followed by a release should give two OnChange events, both sent by the
                // wrapper.
                Send(button.Controls[0], "OnMouseDown", LeftButton);
                Send(button.Controls[0], "OnMouseUp", LeftButton);
                Assert.Equal(new object[] { button, button }, senders);
                // On press, value and buttonDown become true and both are flagged as changed; the
                // lamp stays off and is not flagged.
                Assert.Equal(new[] { true, true, true, true, false, false }, Values(events[0]));
                // On release, value and buttonDown drop to false but are still flagged as changed,
                // so valueChanged is true while value is false.
                Assert.Equal(new[] { false, true, false, true, false, false }, Values(events[1]));
            }
        }

        private static bool[] Values(_DGXIllumButtonEvents_OnChangeEvent e)
        {
            // The order is value, valueChanged, buttonDown, buttonDownChanged, lampOn,
            // lampOnChanged, which matches the expected arrays above.
            return new[] { e.value, e.valueChanged, e.buttonDown, e.buttonDownChanged, e.lampOn, e.lampOnChanged };
        }

        [Fact]
        public void LightRaisesClickAndTakesLampOn()
        {
            using (WinForms.Form form = new WinForms.Form())
            {
                AxGXLight light = Host<AxGXLight>(form);
                object clickedBy = null;
                light.ClickEvent += (sender, e) => clickedBy = sender;
                Send(light.Controls[0], "OnClick", EventArgs.Empty);
                Assert.Same(light, clickedBy);
                light.LampOn = true;
                // A value set on the wrapper must show up on the inner control when it is read
                // through _DGXLight.
                Assert.True(((_DGXLight)light.Controls[0]).LampOn);
            }
        }

        [Fact]
        public void MemberUsedBeforeTheControlExistsThrowsNamingIt()
        {
            // The wrapper is never hosted here, so it has no control yet. Both a property read and
            // a method call throw, and each message names the member.
            using (AxGXIllumButton button = new AxGXIllumButton())
            {
                Assert.Contains("LampOn", Assert.Throws<AxHost.InvalidActiveXStateException>(() => button.LampOn).Message);
                Assert.Contains("SetToDefaultSize", Assert.Throws<AxHost.InvalidActiveXStateException>(() => button.SetToDefaultSize()).Message);
            }
        }

        [Fact]
        public void KeyHandlersChangeReachesTheControl()
        {
            using (WinForms.Form form = new WinForms.Form())
            {
                AxGXLight light = Host<AxGXLight>(form);
                light.KeyPressEvent += (sender, e) => e.keyAscii = (short)'B';
                // A key code of 0 from the handler is expected to come back as SuppressKeyPress on
                // the WinForms arguments, while the changed keyAscii comes back as KeyChar 'B'.
                light.KeyDownEvent += (sender, e) => e.keyCode = 0;
                WinForms.KeyPressEventArgs press = new WinForms.KeyPressEventArgs('a');
                WinForms.KeyEventArgs down = new WinForms.KeyEventArgs(WinForms.Keys.A);
                Send(light.Controls[0], "OnKeyPress", press);
                Send(light.Controls[0], "OnKeyDown", down);
                Assert.Equal('B', press.KeyChar);
                Assert.True(down.SuppressKeyPress);
            }
        }
    }
}
