// The example: a form hosting AxGXLight, lit and blinking with a text set from code; a click on
// the light, handled through ClickEvent, turns the lamp off and on.
namespace LightExample
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    using AxGADGETXLIB1Lib;

    public static class Program
    {
        [STAThread]
        public static void Main()
        {
            Form form = new Form { Text = "AxGXLight example" };
            AxGXLight light = new AxGXLight { Dock = DockStyle.Fill };
            ((ISupportInitialize)light).BeginInit();
            form.Controls.Add(light);
            ((ISupportInitialize)light).EndInit();
            light.Text1 = "Click the light";
            light.LampOn = true;
            light.Blink = true;
            light.ClickEvent += (sender, e) => light.LampOn = !light.LampOn;
            Application.Run(form);
        }
    }
}
