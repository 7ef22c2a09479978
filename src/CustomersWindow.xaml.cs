/*
 * A modal child dialog whose OK and Cancel buttons report the user's choice through DialogResult,
 * true for OK and false for Cancel.
 */
using System.Windows;
using System.Windows.Controls;

namespace SampleApplication {
    public partial class CustomersWindow : ChildWindow {

        public CustomersWindow() {
            InitializeComponent();
        }

        // OK ボタンのマウス クリック イベントをキャッチするイベント ハンドラーです。
        private void OKButton_Click(object sender, RoutedEventArgs e) {
            // Setting DialogResult also closes the ChildWindow.
            DialogResult = true;
        }

        // Cancel ボタンのマウス クリック イベントをキャッチするイベント ハンドラーです。
        private void CancelButton_Click(object sender, RoutedEventArgs e) {
            DialogResult = false;
        }
    }
}
