using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DevExpress.DemoData.DataClasses;

namespace DevExpress.DemoData {
    /// <summary>
    /// Joins what Loader reads: each platform to the products it names (by ID) and back, each
    /// product to its demos, each demo to its product path and special data, and the featured
    /// demos and page content. Linked once per product list; ClearAndSetDataRoot brings a new one.
    /// </summary>
    public static class Linker {
        static readonly object linkLock = new object();
        static List<Product> linkedProducts;

        public static void Link() {
            List<Product> products = Loader.Products;
            lock(linkLock) {
                if(linkedProducts == products)
                    return;
                foreach(Product product in products) {
                    List<Demo> demos = Loader.GetDemos(product.Path);
                    foreach(Demo demo in demos) {
                        demo.SetProductPath(product.Path);
                        demo.SetSpecialData(Loader.GetSpecialData(product.Path, demo));
                    }
                    product.SetDemos(demos);
                    product.SetPlatforms(new List<Platform>());
                    product.SetMainContent(Loader.GetProductMainContent(product));
                }
                foreach(Platform platform in Loader.Platforms) {
                    List<Product> own = platform.Products.Select(id => products.FirstOrDefault(p => p.GetID() == id)).Where(p => p != null).ToList();
                    own.ForEach(p => p.GetPlatforms().Add(platform));
                    platform.SetProducts(own);
                    platform.SetFeaturedDemos(Loader.GetFeaturedDemos(platform));
                    platform.SetMainContent(Loader.GetPlatformMainContent(platform));
                }
                linkedProducts = products;
            }
        }
        /// <summary>The first demo of that path in any product, or null.</summary>
        public static Demo FindDemo(string demoPath) {
            Link();
            return linkedProducts.SelectMany(p => p.GetDemos()).FirstOrDefault(d => d.Path == demoPath);
        }
        public static Product GetProduct(Demo demo) {
            Link();
            return linkedProducts.FirstOrDefault(p => p.Path == demo.GetProductPath());
        }
        /// <summary>
        /// A platform counts as installed when it has that name and its demo launcher
        /// lies under the application folder.
        /// </summary>
        public static bool IsProductInstalled(string name) {
            Link();
            Platform platform = Loader.Platforms.FirstOrDefault(p => p.Name == name);
            return platform != null && !string.IsNullOrEmpty(platform.DemoLauncherPath)
                && File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, platform.DemoLauncherPath));
        }
    }
}
