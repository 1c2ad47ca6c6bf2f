-- Products, their units, opening stock and stock per place (api.md section 5 and 8).
CREATE TABLE tb_produk (
  id INT AUTO_INCREMENT PRIMARY KEY,
  barcode VARCHAR(50) NOT NULL,
  nama VARCHAR(200) NOT NULL,
  jenis_produk VARCHAR(30) NOT NULL DEFAULT 'PRODUK',
  id_kategori INT NULL,
  harga_pokok_produksi BIGINT NOT NULL DEFAULT 0,
  is_available TINYINT NOT NULL DEFAULT 1,
  min_total_transaksi_per_poin BIGINT NOT NULL DEFAULT 0,
  is_deleted TINYINT NOT NULL DEFAULT 0,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_produk_satuan (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  qty_kemasan DECIMAL(18,4) NOT NULL DEFAULT 1,
  harga_jual BIGINT NOT NULL DEFAULT 0,
  minimum_stok DECIMAL(18,4) NOT NULL DEFAULT 0,
  UNIQUE KEY (id_produk, id_satuan)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_stok_awal (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_produk INT NOT NULL UNIQUE,
  id_satuan INT NOT NULL,
  qty DECIMAL(18,4) NOT NULL,
  id_outlet INT NOT NULL,
  id_pegawai INT NOT NULL DEFAULT 0,
  time_created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_hpp_history (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_produk INT NOT NULL,
  type VARCHAR(30) NOT NULL,
  qty DECIMAL(18,4) NOT NULL,
  harga_pokok_satuan BIGINT NOT NULL,
  id_pembelian INT NULL,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- lokasi PENERIMAAN (id_lokasi 0) | ETALASE (tb_etalase.id) | DISPLAY (tb_display.id)
CREATE TABLE tb_stok (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_outlet INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  lokasi VARCHAR(10) NOT NULL,
  id_lokasi INT NOT NULL DEFAULT 0,
  expiry_date DATE NULL,
  qty DECIMAL(18,4) NOT NULL DEFAULT 0,
  KEY (id_outlet, id_produk, id_satuan, lokasi, id_lokasi)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_mutasi_stok (
  id INT AUTO_INCREMENT PRIMARY KEY,
  waktu DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  id_outlet INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  lokasi VARCHAR(10) NOT NULL,
  id_lokasi INT NOT NULL,
  expiry_date DATE NULL,
  qty_delta DECIMAL(18,4) NOT NULL,
  jenis VARCHAR(20) NOT NULL,
  ref_table VARCHAR(40) NULL,
  ref_id BIGINT NULL,
  id_pegawai INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_stok_opname (
  id INT AUTO_INCREMENT PRIMARY KEY,
  waktu DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  id_outlet INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  jenis_sumber VARCHAR(10) NOT NULL,
  id_etalase_display INT NOT NULL,
  expiry_date DATE NULL,
  qty_sebelum DECIMAL(18,4) NOT NULL,
  sisa_stok DECIMAL(18,4) NOT NULL,
  selisih DECIMAL(18,4) NOT NULL,
  jenis VARCHAR(10) NOT NULL DEFAULT '',
  keterangan VARCHAR(255) NOT NULL DEFAULT '',
  id_pegawai INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_transfer (
  id INT AUTO_INCREMENT PRIMARY KEY,
  waktu DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  id_outlet_sumber INT NOT NULL,
  id_outlet_tujuan INT NOT NULL,
  id_pegawai INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_transfer_detail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_transfer INT NOT NULL,
  id_produk INT NOT NULL,
  id_satuan INT NOT NULL,
  id_etalase_fr INT NOT NULL,
  expiry_date DATE NULL,
  qty DECIMAL(18,4) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- lines are the tb_mutasi_stok rows with ref_table 'tb_konversi'
CREATE TABLE tb_konversi (
  id INT AUTO_INCREMENT PRIMARY KEY,
  jenis VARCHAR(10) NOT NULL,
  waktu DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  id_outlet INT NOT NULL,
  id_pegawai INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
