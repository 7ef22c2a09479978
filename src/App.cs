/*
 * Sets MainPage as the root visual once the Silverlight application raises its Startup event.
 */
using System.Windows;

namespace SampleApplication {
    // Silverlight プラグインが呼び出すアプリケーションクラス
    public class App : Application {
        public App() {
            // 起動したら MainPage をルートに表示する
            Startup += (sender, e) => RootVisual = new MainPage();
        }
    }
}
