/*
 * Shows the product service's products in a DataGrid and sends the edits back. On navigation, an
 * asynchronous call fetches the products, and its callback wraps each Product in a ProductWrapper
 * and sets the grid's ItemsSource on the UI thread. Saving casts ItemsSource back to those
 * wrappers and sends their Source products in one update request. Both operations use the single
 * channel created with the page.
 */
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Navigation;
using SampleApplication.ServiceReference1;

namespace SampleApplication {
    public partial class ProductsPage : Page {
        // ServiceReferences.ClientConfig のエンドポイントで製品サービスに接続する
        private ProductServiceSoap service = new ChannelFactory<ProductServiceSoap>("ProductServiceSoap").CreateChannel();

        public ProductsPage() {
            InitializeComponent();
        }

        // ページに移動したら製品情報を取得して表示する
        protected override void OnNavigatedTo(NavigationEventArgs e) {
            service.BeginGetProducts(new GetProductsRequest(), result => {
                Product[] products = service.EndGetProducts(result).GetProductsResult;
                // UI スレッドに戻って DataGrid に表示する
                Dispatcher.BeginInvoke(() => productsGrid.ItemsSource = products.Select(p => new ProductWrapper(p)).ToList());
            }, null);
        }

        // 保存ボタンのクリックイベントハンドラ
        private void SaveProducts(object sender, RoutedEventArgs e) {
            // 編集した製品情報を製品サービスに送り返す
            IEnumerable<ProductWrapper> products = (IEnumerable<ProductWrapper>)productsGrid.ItemsSource;
            // The cast holds only while ItemsSource is still the wrapper list set on navigation;
            // Source yields the Product with the edits made through the wrapper.
            service.BeginUpdateProducts(new UpdateProductsRequest(products.Select(p => p.Source).ToArray()), result => service.EndUpdateProducts(result), null);
        }
    }
}
