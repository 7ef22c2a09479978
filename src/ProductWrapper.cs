using System;
using System.ComponentModel.DataAnnotations;
using SampleApplication.ServiceReference1;

namespace SampleApplication {
    public class ProductWrapper {
        /// <summary>
        /// Assigned only in the constructor and used by every property, so a null source makes each
        /// accessor throw.
        /// </summary>
        private Product source;

        [Display(AutoGenerateField = false)]
        public Product Source {
            get {
                return source;
            }
        }

        [Editable(false)]
        [Display(Name = "商品ID")]
        public int ProductID {
            get {
                return source.ProductID;
            }
            set {
                source.ProductID = value;
            }
        }

        [Required(ErrorMessage = "商品名は必ず入力してください。")]
        [StringLength(40, ErrorMessage = "商品名は40文字以内で入力してください。")]
        [Display(Name = "商品名")]
        public string ProductName {
            get {
                return source.ProductName;
            }
            set {
                source.ProductName = value;
            }
        }

        [Display(Name = "単価")]
        [Range(0, 1000, ErrorMessage = "単価は0から1000の間で入力してください。")]
        public decimal UnitPrice {
            get {
                return source.UnitPrice;
            }
            set {
                source.UnitPrice = value;
            }
        }

        public ProductWrapper(Product source) {
            this.source = source;
        }
    }
}
