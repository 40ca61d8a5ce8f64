/*
 * Checks the event provider that the ComEventInterface attribute on _DGXPanelEvents_Event names,
 * built around a stub panel. Handlers are added and removed through the provider's add_ and
 * remove_ methods, called by reflection. Input is faked by running the panel's protected WinForms
 * On methods, so each test follows an event from the control to the handlers it reaches. xUnit
 * creates a new instance for each test, so every test gets its own panel and provider.
 */
extern alias framework;

namespace AxGADGETXLIB1Lib.Tests
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using GADGETXLIB1Lib;
    using Xunit;
    using WinForms = framework::System.Windows.Forms;

    /// <summary>
    /// The tests do the runtime's part: they build the provider that _DGXPanelEvents_Event names on
    /// a panel and add handlers through it.
    /// </summary>
    public class PanelEventProviderTests
    {
        private readonly Stubs.GXPanel panel = new Stubs.GXPanel();
        /// <summary>
        /// Reads the provider type from the attribute on the interface; the cast and the
        /// EventProvider read need that attribute to be present.
        /// </summary>
        private readonly Type providerType = ((ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(_DGXPanelEvents_Event), typeof(ComEventInterfaceAttribute))).EventProvider;
        private readonly object provider;

        public PanelEventProviderTests()
        {
            // The panel is passed as the single constructor argument, so the provider type must
            // have a constructor that accepts it.
            this.provider = Activator.CreateInstance(this.providerType, this.panel);
        }

        private void Call(string method, Delegate handler)
        {
            // Exceptions thrown inside the provider come back wrapped in
            // TargetInvocationException, which the Click test unwraps.
            this.providerType.GetMethod(method).Invoke(this.provider, new object[] { handler });
        }

        private void Send(string method, EventArgs e)
        {
            // Control's On methods are protected, so they are found with NonPublic binding and run
            // on the panel as if WinForms had received the input.
            typeof(WinForms.Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.panel, new object[] { e });
        }

        [Fact]
        public void ClickReachesEachAddedHandlerUntilItIsRemoved()
        {
            int first = 0;
            int second = 0;
            _DGXPanelEvents_ClickEventHandler one = () => first++;
            _DGXPanelEvents_ClickEventHandler two = () => second++;
            this.Call("add_Click", one);
            this.Call("add_Click", two);
            this.Send("OnClick", EventArgs.Empty);
            this.Call("remove_Click", one);
            // Both handlers ran on the first click; only two runs on this one, giving first 1 and
            // second 2.
            this.Send("OnClick", EventArgs.Empty);
            Assert.Equal(1, first);
            Assert.Equal(2, second);
            // The last removal releases the connection point through COM, which refuses a managed one.
            TargetInvocationException e = Assert.Throws<TargetInvocationException>(() => this.Call("remove_Click", two));
            Assert.IsType<ArgumentException>(e.InnerException);
        }

        [Fact]
        public void RemovingBeforeAnyAddIsIgnored()
        {
            foreach (MethodInfo remove in this.providerType.GetMethods())
            {
                if (remove.Name.StartsWith("remove_"))
                {
                    // Each remove_ runs with a null handler while none was added; the test passes
                    // as long as none of them throws.
                    remove.Invoke(this.provider, new object[] { null });
                }
            }
        }

        [Fact]
        public void RefArgumentsPassThroughAndDisposeUnadvises()
        {
            this.Call("add_KeyPress", (_DGXPanelEvents_KeyPressEventHandler)((ref short keyAscii) => keyAscii = (short)'z'));
            WinForms.KeyPressEventArgs press = new WinForms.KeyPressEventArgs('a');
            this.Send("OnKeyPress", press);
            Assert.Equal('z', press.KeyChar);
            ((IDisposable)this.provider).Dispose();
            press = new WinForms.KeyPressEventArgs('a');
            this.Send("OnKeyPress", press);
            Assert.Equal('a', press.KeyChar);
        }
    }
}
