/*
 * One test starts the stub product service as a child process on a free local port, then reads,
 * edits through ProductWrapper, saves and reads again over SOAP. The other test checks
 * ProductWrapper's validation messages. The first test needs the stub built for the same
 * configuration, because it finds the stub's DLL by a relative path.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.ServiceModel;
using SampleApplication.ServiceReference1;
using Xunit;

namespace SampleApplication {
    public class ProductServiceTests {
        // 製品サービスの代用品から製品を取得し、ProductWrapper で編集して保存すると、次の取得に反映される
        [Fact]
        public void GetsEditsAndSavesProductsThroughTheStandIn() {
            // Port 0 makes the OS pick a free port. The listener only reads that port and is
            // stopped so the server can bind it.
            TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            string address = "http://127.0.0.1:" + ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            string bin = AppDomain.CurrentDomain.BaseDirectory;
            // From bin/<configuration>/<framework>/, five levels up reach the repository root. The
            // configuration folder name is reused, so a Debug test run loads the Debug stub build.
            string dll = Path.Combine(bin, "../../../../../stubs/ProductService/bin", new DirectoryInfo(bin).Parent.Name, "net10.0/ProductService.dll");
            ProcessStartInfo start = new ProcessStartInfo("dotnet", "\"" + dll + "\" --urls " + address) { UseShellExecute = false, RedirectStandardOutput = true };
            using (Process server = Process.Start(start)) {
                try {
                    string line;
                    // Waits for the server's startup log line so no request is sent before it
                    // listens. The loop also ends if the output stream closes.
                    while ((line = server.StandardOutput.ReadLine()) != null && !line.Contains("Application started")) {
                    }
                    ProductServiceSoap service = new ChannelFactory<ProductServiceSoap>(new BasicHttpBinding(), address + "/ProductService.asmx").CreateChannel();
                    // Calling Begin with no callback and passing its result straight to End blocks
                    // until the reply arrives, so each call runs synchronously.
                    Product[] products = service.EndGetProducts(service.BeginGetProducts(new GetProductsRequest(), null, null)).GetProductsResult;
                    Assert.Equal(new[] { "Chai", "Chang", "Aniseed Syrup", "Tofu" }, products.Select(p => p.ProductName));

                    // The stub replaces products by ProductID, so the edited second product stays
                    // at index 1 with ID 2 on the next read.
                    ProductWrapper wrapper = new ProductWrapper(products[1]) { ProductName = "Chang (330 ml)", UnitPrice = 19.5m };
                    service.EndUpdateProducts(service.BeginUpdateProducts(new UpdateProductsRequest(new[] { wrapper.Source }), null, null));
                    Product saved = service.EndGetProducts(service.BeginGetProducts(new GetProductsRequest(), null, null)).GetProductsResult[1];
                    Assert.Equal(Tuple.Create(2, "Chang (330 ml)", 19.5m), Tuple.Create(saved.ProductID, saved.ProductName, saved.UnitPrice));
                } finally {
                    // Kill runs in finally so that a failed assertion does not leave the server
                    // running.
                    server.Kill();
                }
            }
        }

        // ProductWrapper の検証規則は、それぞれの属性のメッセージで失敗する
        [Fact]
        public void ProductWrapperRulesFailWithTheirMessages() {
            // Each case breaks exactly one rule, so only that rule's message is expected.
            Assert.Equal(new[] { "商品名は必ず入力してください。" }, Errors(new Product { ProductName = "", UnitPrice = 18 }));
            Assert.Equal(new[] { "商品名は40文字以内で入力してください。" }, Errors(new Product { ProductName = new string('x', 41), UnitPrice = 18 }));
            Assert.Equal(new[] { "単価は0から1000の間で入力してください。" }, Errors(new Product { ProductName = "Chai", UnitPrice = 1001 }));
            Assert.Empty(Errors(new Product { ProductName = "Chai", UnitPrice = 18 }));
        }

        private static IEnumerable<string> Errors(Product product) {
            ProductWrapper wrapper = new ProductWrapper(product);
            List<ValidationResult> results = new List<ValidationResult>();
            // Passing true validates every property's attributes, not only Required.
            Validator.TryValidateObject(wrapper, new ValidationContext(wrapper, null, null), results, true);
            return results.Select(r => r.ErrorMessage);
        }
    }
}
