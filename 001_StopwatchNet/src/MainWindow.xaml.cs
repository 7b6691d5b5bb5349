/*
 * A left click toggles a stopwatch, swapping the window image between stop and play icons. While
 * running, a 10 ms dispatcher timer copies the elapsed time into the time label. Each start first
 * moves the previous reading to the last label.
 */
using System;
using System.Diagnostics;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Media.Imaging;
using System.Windows.Threading;

namespace Stopwatch.Net
{
    /// <summary>
    /// Interaction logic for MainWindow.xaml
    /// </summary>
    public partial class MainWindow : Window
    {
        /// <summary>
        /// Ticks run on the UI thread, so Process can set label content directly.
        /// </summary>
        private DispatcherTimer timer = new DispatcherTimer();
        private System.Diagnostics.Stopwatch stopwatch = new System.Diagnostics.Stopwatch();
        private BitmapImage stop = new BitmapImage(new Uri("pack://application:,,,/Stopwatch.Net;component/Images/Stop.png" ));
        private BitmapImage play = new BitmapImage(new Uri("pack://application:,,,/Stopwatch.Net;component/Images/Play.png"));
 
        public MainWindow()
        {
            InitializeComponent();
 
            timer.Tick += Process;
            timer.Interval = TimeSpan.FromMilliseconds(10);

            // Puts the window near the primary screen's bottom-right corner, 10 px from the right
            // and 50 px above the bottom.
            this.Left = SystemParameters.PrimaryScreenWidth - MainWnd.Width - 10;
            this.Top = SystemParameters.PrimaryScreenHeight - MainWnd.Height - 50;
        }
 
        private void Process(object sender, EventArgs e)
        {
            // For example, 65.37 seconds shows as 00:01:05.37.
            this.LbTime.Content = this.stopwatch.Elapsed.ToString(@"hh\:mm\:ss\.ff");
        }
 
        private void MainWnd_MouseLeftButtonUp(object sender, MouseButtonEventArgs e)
        {
            if (this.stopwatch.IsRunning == false)
            {
                this.AppImage.Source = this.stop;
                // Keeps the previous run's reading before it is cleared.
                this.LbLast.Content = this.LbTime.Content;
                this.LbTime.Content = "00:00.00";
                // Reset before Start so each run counts from zero.
                this.stopwatch.Reset();
                this.stopwatch.Start();
                this.timer.Start();
            }
            else
            {
                this.AppImage.Source = this.play;
                // No tick runs after this, so the label is refreshed once with the stopped time.
                this.timer.Stop();
                this.stopwatch.Stop();
                this.Process(this, EventArgs.Empty);
            }
        }
    }
}
