-- Pre-orders, purchases, payable payments and purchase returns.
-- status Open | Accepted | Ordered | DONE | Canceled
CREATE TABLE tb_preorder (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nomor_preorder VARCHAR(30) NULL UNIQUE,
  id_outlet INT NOT NULL,
  id_supplier INT NOT NULL,
  status VARCHAR(10) NOT NULL DEFAULT 'Open',
  keterangan VARCHAR(255) NOT NULL DEFAULT '',
  time_created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  id_pegawai_req INT NOT NULL DEFAULT 0,
  id_pegawai_acc INT NULL,
  acc_datetime DATETIME NULL,
  acc_keterangan VARCHAR(255) NOT NULL DEFAULT '',
  ordered_datetime DATETIME NULL,
  id_pegawai_order INT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- harga_pokok_produksi is the line's total cost (detail_preorder.vb)
CREATE TABLE tb_preorder_detail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_preorder INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  qty DECIMAL(18,4) NOT NULL,
  harga_pokok_produksi BIGINT NOT NULL DEFAULT 0,
  id_pegawai_req INT NOT NULL DEFAULT 0,
  acc_qty DECIMAL(18,4) NOT NULL DEFAULT 0,
  acc_keterangan VARCHAR(255) NOT NULL DEFAULT '',
  delivered DECIMAL(18,4) NOT NULL DEFAULT 0,
  KEY (id_preorder)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_pembelian (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nomor_faktur VARCHAR(30) NOT NULL DEFAULT '',
  id_outlet INT NOT NULL,
  id_supplier INT NOT NULL,
  id_preorder INT NULL,
  tanggal_faktur DATE NOT NULL,
  jatuh_tempo DATE NOT NULL,
  time_created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  keterangan VARCHAR(255) NOT NULL DEFAULT '',
  subtotal BIGINT NOT NULL DEFAULT 0,
  potongan_nominal_nota_awal BIGINT NOT NULL DEFAULT 0,
  persentase_potongan_nota DECIMAL(5,2) NOT NULL DEFAULT 0,
  potongan_nominal_nota_akhir BIGINT NOT NULL DEFAULT 0,
  total BIGINT NOT NULL DEFAULT 0,
  penggunaan_deposit BIGINT NOT NULL DEFAULT 0,
  tunai BIGINT NOT NULL DEFAULT 0,
  total_kredit BIGINT NOT NULL DEFAULT 0,
  sisa_kredit BIGINT NOT NULL DEFAULT 0,
  id_admin INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_pembelian_detail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_pembelian INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  qty DECIMAL(18,4) NOT NULL,
  harga_beli BIGINT NOT NULL,
  nominal_potongan_awal BIGINT NOT NULL DEFAULT 0,
  persentase_potongan_1 DECIMAL(5,2) NOT NULL DEFAULT 0,
  persentase_potongan_2 DECIMAL(5,2) NOT NULL DEFAULT 0,
  persentase_potongan_3 DECIMAL(5,2) NOT NULL DEFAULT 0,
  persentase_potongan_4 DECIMAL(5,2) NOT NULL DEFAULT 0,
  persentase_potongan_5 DECIMAL(5,2) NOT NULL DEFAULT 0,
  nominal_potongan_akhir BIGINT NOT NULL DEFAULT 0,
  subtotal BIGINT NOT NULL DEFAULT 0,
  qty_retur DECIMAL(18,4) NOT NULL DEFAULT 0,
  KEY (id_pembelian)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_pembayaran_utang (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_pembelian INT NOT NULL,
  waktu DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  nilai_bayar BIGINT NOT NULL DEFAULT 0,
  pemakaian_deposit BIGINT NOT NULL DEFAULT 0,
  keterangan VARCHAR(255) NOT NULL DEFAULT '',
  id_pegawai INT NOT NULL DEFAULT 0,
  KEY (id_pembelian)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_retur_pembelian (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nomor_transaksi VARCHAR(30) NULL UNIQUE,
  id_pembelian INT NOT NULL,
  id_supplier INT NOT NULL,
  tanggal_retur DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  nilai_retur BIGINT NOT NULL DEFAULT 0,
  terima_deposit BIGINT NOT NULL DEFAULT 0,
  deposit_potong_utang BIGINT NOT NULL DEFAULT 0,
  id_pegawai INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_retur_pembelian_detail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_retur INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  qty DECIMAL(18,4) NOT NULL,
  harga BIGINT NOT NULL DEFAULT 0,
  jenis_sumber VARCHAR(10) NOT NULL,
  id_etalase_display INT NOT NULL,
  KEY (id_retur)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
