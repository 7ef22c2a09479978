/*
 * The application's main page: one handler navigates the page's frame to the products page, and
 * another opens a new customers dialog on each click.
 */
using System;
using System.Windows;
using System.Windows.Controls;

namespace SampleApplication {
    public partial class MainPage : UserControl {
        public MainPage() {
            InitializeComponent();
        }

        // 製品情報の表示ボタンのクリックイベントハンドラ
        private void ShowProductsPage(object sender, RoutedEventArgs e) {
            // 製品情報を表示するページに移動する
            frame.Navigate(new Uri("/ProductsPage.xaml", UriKind.Relative));
        }

        private void ShowCustomersWindow(object sender, RoutedEventArgs e) {
            // Customers ウィンドウを表示する
            CustomersWindow customers = new CustomersWindow();
            // Show returns at once, and DialogResult is never read here, so OK and Cancel both
            // just close the dialog.
            customers.Show();
        }
    }
}
