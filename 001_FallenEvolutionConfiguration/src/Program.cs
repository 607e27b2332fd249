/*
 * Entry point: runs Form1 as the application's main window until it closes.
 */
using System;
using System.Windows.Forms;

namespace Fallen_Evolution_Configuration
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.Run(new Form1());
        }
    }
}
