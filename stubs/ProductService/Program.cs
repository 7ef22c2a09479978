// 製品サービス (ProductService.asmx) の代用品です。本物の Web サービスは手に入らないため、
// SoapCore の XmlSerializer (ASMX 形式) で同じ SOAP 1.1 の契約 (http://tempuri.org/) を提供します。
// 製品は起動時に products.json から読み込み、メモリ上に保持します。
using System.ServiceModel;
using System.Text.Json;
using SoapCore;

// Loads products.json at startup and serves them over SOAP at /ProductService.asmx, where updates
// replace held products with matching ProductID under a lock, plus a cross-domain policy file.
var builder = WebApplication.CreateBuilder(args);
builder.Services.AddSoapCore();
builder.Services.AddSingleton(new ProductService(JsonSerializer.Deserialize<List<Product>>(
    File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "products.json")))));
var app = builder.Build();
((IApplicationBuilder)app).UseSoapEndpoint<ProductService>("/ProductService.asmx", new SoapEncoderOptions(), SoapSerializer.XmlSerializer);
// 別のオリジンから読み込まれた Silverlight アプリが呼び出せるように、クロスドメインポリシーを返す
app.MapGet("/clientaccesspolicy.xml", () => Results.Content(
    "<access-policy><cross-domain-access><policy><allow-from http-request-headers=\"SOAPAction,Content-Type\"><domain uri=\"*\"/></allow-from>" +
    "<grant-to><resource path=\"/\" include-subpaths=\"true\"/></grant-to></policy></cross-domain-access></access-policy>", "text/xml"));
app.Run();

public class Product {
    public int ProductID { get; set; }
    public string ProductName { get; set; }
    public decimal UnitPrice { get; set; }
}

[ServiceContract(Namespace = "http://tempuri.org/")]
public class ProductService {
    private readonly List<Product> products;

    public ProductService(List<Product> products) {
        this.products = products;
    }

    // 保持している製品を返す
    [OperationContract]
    public Product[] GetProducts() {
        lock (products) {
            return products.ToArray();
        }
    }

    // 同じ ProductID の製品を置き換える
    [OperationContract]
    public void UpdateProducts(Product[] products) {
        lock (this.products) {
            foreach (Product product in products) {
                int index = this.products.FindIndex(p => p.ProductID == product.ProductID);
                if (index >= 0) {
                    this.products[index] = product;
                }
            }
        }
    }
}
